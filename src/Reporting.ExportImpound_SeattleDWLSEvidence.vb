' Produces a CSV export of impound records for a named SPD report. The report name picks a filter
' clause for ImpoundReport, written in the literal syntax of the active database type. If that
' query succeeds, each row of DS_IMP_Find_Results1.qry_IMPOUND_INFO is read by index through
' GetIMPFindData. Each row is also matched to tbl_RC_DATA by invoice number, and the line is
' appended to a StringBuilder. The text is then written to ExportIMP.csv in the current directory
' and opened. TowAdminGlobal holds the shared state: a nesting counter for the progress display,
' the WorkingBit flag, and the flag that keeps the OleDb connection open during the row loop.
Imports Telerik.WinControls.Data
Imports Telerik.WinControls
Partial Public Class Reporting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' parReportName must match one of the Case labels exactly. A name with no matching case, or
    ''' with an empty case body (Notice of Impoundment, OSB Performance, 91N Performance), leaves
    ''' Success False. So does a database type other than "MDE" or "SQL". In those cases nothing is
    ''' exported and only the counter bookkeeping at the end runs.
    ''' </summary>
    Private Sub ExportImpound_SeattleDWLSEvidence(ByVal parReportName As String)
        ' Starts as False by default. Only a branch that calls ImpoundReport can set it True.
        Dim Success As Boolean
        Dim WorkingbWIDTH As Double
        Dim FindResultsIMPOUND_DATE As DateTime
        Dim FindResultsRELEASE_DATE As DateTime
        Dim FindResultsBALANCE As Double
        Dim FindResultsPAID As Double
        TowAdminGlobal.AppendSB("Scan Complete, Exporting Results")
        TowAdminGlobal.WorkingBit = True
        ' XProcessCount counts nested busy operations. It is raised here and lowered at the end of
        ' the method, so every path through the method must reach that final block.
        TowAdminGlobal.XProcessCount += 1
        ' A ClassXProcessing instance is created on every call, but it is only started when this
        ' is the outermost operation.
        Dim XPO As New ClassXProcessing(10)
        ' Only the first level of nesting resets the progress range and starts XPO. For example, a
        ' count going from 0 to 1 starts it, while a nested call that raises the count to 2 reuses
        ' the progress display already running.
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            XPO.Start()
        End If
        Select Case parReportName
            Case "SPD - Notice of Impoundment"
            Case "SPD - DWLS Deposit by Claimant"
                Select Case TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        ' "MDE" branches write Access literals: FALSE/TRUE for the
                        ' REMOVE_INVENTORY flag and #...# around dates. The "SQL" branches use 0/1
                        ' and a quoted string date for the same conditions. Both branches of a
                        ' report must be kept in step when a filter changes.
                        Success = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'DWLS') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = FALSE)")
                    Case "SQL"
                        Success = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'DWLS') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = 0)")
                End Select
            Case "SPD - DWLS Prepared for Auction"
                Select Case TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        Success = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'DWLS') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = FALSE)")
                    Case "SQL"
                        Success = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'DWLS') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = 0)")
                End Select
            Case "SPD - Evidence Hold"
                Select Case TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        Success = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'EVIDENCE') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = FALSE)")
                    Case "SQL"
                        Success = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'EVIDENCE') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = 0)")
                End Select
            Case "SPD - Master Log"
                Select Case TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        ' The Master Log passes an empty clause, so ImpoundReport gets no
                        ' additional condition beyond whatever it applies itself.
                        Success = ImpoundReport("")
                    Case "SQL"
                        Success = ImpoundReport("")
                End Select
            Case "SPD - OSB Performance"
            Case "SPD - 91N Performance"
            Case "SPD - Scofflaw Auctions"
                Select Case TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        ' The Scofflaw reports require a removed-from-inventory record with an
                        ' auction date (or, for Releases, a release date) later than 1/2/1901.
                        Success = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'SCOFFLAW') AND (tbl_IMPOUNDS.AUCTION_DATE > #1/2/1901#) AND (tbl_IMPOUNDS.REMOVE_INVENTORY = TRUE)")
                    Case "SQL"
                        Success = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'SCOFFLAW') AND (tbl_IMPOUNDS.AUCTION_DATE > '1/2/1901') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = 1)")
                End Select
            Case "SPD - Scofflaw Releases"
                Select Case TowAdminGlobal.SQL_DatabaseType
                    Case "MDE"
                        Success = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'SCOFFLAW') AND (tbl_IMPOUNDS.RELEASE_DATE > #1/2/1901#) AND (tbl_IMPOUNDS.REMOVE_INVENTORY = TRUE)")
                    Case "SQL"
                        Success = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'SCOFFLAW') AND (tbl_IMPOUNDS.RELEASE_DATE > '1/2/1901') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = 1)")
                End Select
        End Select
        If Success = True Then
            Try
                TowAdminGlobal.AppendSB("Impound Search - Click Export to CSV")
                Dim strSHEET As New System.Text.StringBuilder
                Dim CurrentRecord As Integer = 0
                ' The row count of the filled result table is both the loop bound and the basis
                ' for the progress maximum.
                Dim MaxRecord As Integer = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Count
                Select Case parReportName
                    Case "SPD - Dispatch Log"
                        strSHEET.Insert(0, "SPD DISPATCH LOG")
                    Case "SPD - Notice of Impoundment"
                        strSHEET.Insert(0, "NOTICE OF IMPOUNDMENT")
                    Case "SPD - DWLS Deposit by Claimant"
                        strSHEET.Insert(0, "SPD DWLS DEPOSIT BY CLAIMANT")
                    Case "SPD - DWLS Prepared for Auction"
                        strSHEET.Insert(0, "SPD DWLS PREPARED FOR AUCTION")
                    Case "SPD - Evidence Hold"
                        strSHEET.Insert(0, "SPD EVIDENCE HOLD")
                    Case "SPD - Master Log"
                        strSHEET.Insert(0, "SPD MASTER LOG")
                    Case "SPD - OSB Performance"
                        strSHEET.Insert(0, "OSB PERFORMANCE")
                    Case "SPD - 91N Performance"
                        strSHEET.Insert(0, "91N PERFORMANCE")
                    Case "SPD - Scofflaw Auctions"
                        strSHEET.Insert(0, "SPD SCOFFLAW AUCTIONS")
                    Case "SPD - Scofflaw Releases"
                        strSHEET.Insert(0, "SPD SCOFFLAW RELEASES")
                    Case Else
                        strSHEET.Insert(0, "CUSTOM SPD REPORT")
                End Select
                ' The title inserted at position 0 ends up on the first line, followed by a blank
                ' line and then the column header row.
                strSHEET.Append(vbCrLf)
                strSHEET.Append(vbCrLf)
                strSHEET.Append("INVOICE NUMBER")
                strSHEET.Append(",")
                ' This header column is filled from FindResultsLICENSE_PLATE in the row loop. The
                ' next headers map in order to LICENSE_STATE, VIN, CALL_NUMBER, the tbl_RC_DATA
                ' department record, INV_SEARCH_RESULTS, MAKE and MODEL.
                strSHEET.Append("LICENSE NUMBER")
                strSHEET.Append(",")
                strSHEET.Append("LICENSE STATE")
                strSHEET.Append(",")
                strSHEET.Append("VIN")
                strSHEET.Append(",")
                strSHEET.Append("DISPATCH CALL NUMBER")
                strSHEET.Append(",")
                strSHEET.Append("SPD IMPOUND NUMBER")
                strSHEET.Append(",")
                strSHEET.Append("INCIDENT #")
                strSHEET.Append(",")
                strSHEET.Append("MAKE")
                strSHEET.Append(",")
                strSHEET.Append("MODEL")
                strSHEET.Append(",")
                ' Extra header columns depend on the report and must match the extra values
                ' appended per row further down. DWLS reports add two columns, Evidence Hold adds
                ' one, and all other reports add none, leaving a trailing comma after MODEL.
                Select Case parReportName
                    Case "SPD - DWLS Deposit by Claimant"
                        strSHEET.Append("AUCTION DATE/TIME")
                        strSHEET.Append(",")
                        strSHEET.Append("AUCTION LOCATION")
                    Case "SPD - DWLS Prepared for Auction"
                        strSHEET.Append("AUCTION DATE/TIME")
                        strSHEET.Append(",")
                        strSHEET.Append("AUCTION LOCATION")
                    Case "SPD - Evidence Hold"
                        strSHEET.Append("IMPOUND DATE")
                End Select
                strSHEET.Append(vbCrLf)
                ' With zero rows the progress range is left as set earlier. Otherwise the maximum
                ' is one above the row count: for 50 rows the maximum is 51, and one step per row
                ' brings progress to 50.
                If MaxRecord > 0 Then
                    TowAdminGlobal.SplashProgressMax = MaxRecord + 1
                    TowAdminGlobal.SplashProgress = 0
                End If
                TowAdminGlobal.AppendSB("Begin Populating List")
                TowAdminGlobal.AppendSB("Record Count = " & MaxRecord)
                ' Moves the binding position of the result table back to its first row before the
                ' indexed reads begin.
                BindingContext(DS_IMP_Find_Results1, "qry_IMPOUND_INFO").Position = 0
                ' These variables are declared once and reused for every row. GetIMPFindData
                ' receives them along with the row index, and they are read afterwards as that
                ' row's values.
                Dim FindResultsLICENSE_NUMBER As String = ""
                Dim FindResultsVIN As String = ""
                Dim FindResultsLICENSE_PLATE As String = ""
                Dim FindResultsMAKE As String = ""
                Dim FindResultsMODEL As String = ""
                Dim FindResultsYEAR As String = ""
                Dim FindResultsCOST As String = ""
                Dim FindResultsVEH_CLASS As String = ""
                Dim FindResultsVEH_TYPE As String = ""
                Dim FindResultsMILES As String = ""
                Dim FindResultsREF_NUMBER As String = ""
                Dim FindResultsDEF_HOLD_DATE As String = ""
                Dim FindResultsVECH_ID As String = ""
                Dim FindResultsAUTHORITY As String = ""
                Dim FindResultsLICENSE_STATE As String = ""
                Dim FindResultsCALL_NUMBER As String = ""
                Dim FindResultsPickedUp As String = ""
                Dim FindResultsIMP_INSP_Q1_Value As String = ""
                Dim FindResultsIMP_INSP_Q2_Value As String = ""
                Dim FindResultsIMP_INSP_Q3_Value As String = ""
                Dim FindResultsIMP_INSP_Q4_Value As String = ""
                Dim FindResultsINV_SEARCH_RESULTS As String = ""
                Dim FindResultsIMP_INSP_Q5_Value As String = ""
                Dim FindResultsIMP_INSP_Q6_Value As String = ""
                Dim FindResultsPictureCount As String = ""
                Dim FindResultsPIC As String = ""
                Dim FindResultsPD_CODE As String = ""
                Dim FindResultsCOLOR As String = ""
                Dim FindResultsSTATUS As String = ""
                Dim FindResultsLOCATION As String = ""
                Dim FindResultsAUCTION_LOC As String = ""
                Dim FindResultsNOTES As String = ""
                ' Starts at 1/1/1901, which falls at or below the 1/2/1901 threshold used later,
                ' so it prints as "NONE" in the auction column.
                Dim FindResultsAUCTION_DATE_DateTime As DateTime = CDate("1/1/1901")
                Dim FindResultsVOID As String = ""
                ' The flag stays True across the per-row lookups. Both the normal path and the
                ' Catch block reset it and close OleDbConnection1 if it is open.
                TowAdminGlobal.KeepDBConnectionOpen = True
                ' Rows are visited by index from 0 to MaxRecord - 1; CurrentRecord is advanced at
                ' the bottom of the loop.
                Do Until CurrentRecord >= MaxRecord
                    GetIMPFindData(CurrentRecord, _
                                    FindResultsREF_NUMBER, _
                                    FindResultsIMPOUND_DATE, _
                                    FindResultsLICENSE_PLATE, _
                                    FindResultsVIN, _
                                    FindResultsMAKE, _
                                    FindResultsMODEL, _
                                    FindResultsYEAR, _
                                    FindResultsCOST, _
                                    WorkingbWIDTH, _
                                    FindResultsMILES, _
                                    FindResultsLICENSE_NUMBER, _
                                    FindResultsVEH_CLASS, _
                                    FindResultsVEH_TYPE, _
                                    FindResultsRELEASE_DATE, _
                                    FindResultsDEF_HOLD_DATE, _
                                    FindResultsVECH_ID, _
                                    FindResultsAUTHORITY, _
                                    FindResultsBALANCE, _
                                    FindResultsPAID, _
                                    FindResultsLICENSE_STATE, _
                                    FindResultsCALL_NUMBER, _
                                    FindResultsPickedUp, _
                                    FindResultsIMP_INSP_Q1_Value, _
                                    FindResultsIMP_INSP_Q2_Value, _
                                    FindResultsIMP_INSP_Q3_Value, _
                                    FindResultsIMP_INSP_Q4_Value, _
                                    FindResultsINV_SEARCH_RESULTS, _
                                    FindResultsIMP_INSP_Q5_Value, _
                                    FindResultsIMP_INSP_Q6_Value, _
                                    FindResultsPictureCount, _
                                    FindResultsPIC, _
                                    FindResultsPD_CODE, _
                                    FindResultsSTATUS, _
                                    FindResultsLOCATION, _
                                    FindResultsCOLOR, _
                                    FindResultsNOTES, _
                                    FindResultsAUCTION_LOC, _
                                    FindResultsAUCTION_DATE_DateTime, _
                                    FindResultsVOID)
                    ' Doubling each apostrophe keeps the invoice inside the SQL string literal.
                    ' For example, an invoice 12'3 becomes '12''3'. The lookup reloads tbl_RC_DATA
                    ' with only the rows for this invoice.
                    Load_tbl_RC_DATA(" WHERE RC_DATA_IMP_INVOICE = '" & Replace(FindResultsREF_NUMBER, "'", "''") & "'")
                    'tbl_RC_DATA
                    strSHEET.Append("=" & Chr(34) & FindResultsREF_NUMBER & Chr(34))
                    ' The invoice is written above as ="value". Spreadsheet programs then treat it
                    ' as a text formula result, so leading zeros such as 00123 are kept instead of
                    ' being read as a number.
                    strSHEET.Append(",")
                    strSHEET.Append(FindResultsLICENSE_PLATE)
                    strSHEET.Append(",")
                    strSHEET.Append(FindResultsLICENSE_STATE)
                    strSHEET.Append(",")
                    strSHEET.Append(FindResultsVIN)
                    strSHEET.Append(",")
                    strSHEET.Append(FindResultsCALL_NUMBER)
                    strSHEET.Append(",")
                    ' Only the first matching tbl_RC_DATA row supplies the department record. When
                    ' no row matches, the column gets "N/A" so the column count stays aligned.
                    If BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count > 0 Then
                        strSHEET.Append(DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_DEPT_RECORD.ToString)
                    Else
                        strSHEET.Append("N/A")
                    End If
                    strSHEET.Append(",")
                    strSHEET.Append(FindResultsINV_SEARCH_RESULTS)
                    strSHEET.Append(",")
                    strSHEET.Append(FindResultsMAKE)
                    strSHEET.Append(",")
                    strSHEET.Append(FindResultsMODEL)
                    strSHEET.Append(",")
                    Select Case parReportName
                        Case "SPD - DWLS Deposit by Claimant"
                            ' Dates after 1/2/1901 count as real auction dates and print as a
                            ' short date. Anything at or before it, such as the 1/1/1901 initial
                            ' value, prints "NONE".
                            If FindResultsAUCTION_DATE_DateTime > CDate("1/2/1901") Then
                                strSHEET.Append(FormatDateTime(FindResultsAUCTION_DATE_DateTime, DateFormat.ShortDate).ToString)
                            Else
                                strSHEET.Append("NONE")
                            End If
                            strSHEET.Append(",")
                            strSHEET.Append(FindResultsAUCTION_LOC)
                        Case "SPD - DWLS Prepared for Auction"
                            If FindResultsAUCTION_DATE_DateTime > CDate("1/2/1901") Then
                                strSHEET.Append(FormatDateTime(FindResultsAUCTION_DATE_DateTime, DateFormat.ShortDate).ToString)
                            Else
                                strSHEET.Append("NONE")
                            End If
                            strSHEET.Append(",")
                            strSHEET.Append(FindResultsAUCTION_LOC)
                        Case "SPD - Evidence Hold"
                            ' Appending the DateTime directly converts it with the current
                            ' culture's default format, so this column includes the time, unlike
                            ' the short-date auction column.
                            strSHEET.Append(FindResultsIMPOUND_DATE)
                    End Select
                    strSHEET.Append(vbCrLf)
                    CurrentRecord += 1
                    ' One progress step per exported row, matching the maximum set before the
                    ' loop.
                    TowAdminGlobal.SplashProgress += 1
                Loop
                TowAdminGlobal.KeepDBConnectionOpen = False
                ' The connection is closed only if it was left open, so an already closed
                ' connection is not closed again.
                If OleDbConnection1.State = ConnectionState.Open Then
                    OleDbConnection1.Close()
                End If
                If MaxRecord > 0 Then
                    TowAdminGlobal.AppendSB("Comma delimited list generated, saving file.")
                    Dim swexport As IO.StreamWriter
                    ' The same file name in the current directory is overwritten on every export.
                    ' If another program still holds the file, creating the writer throws, and the
                    ' Catch block recognises that case by its message text.
                    swexport = New IO.StreamWriter(CurDir().ToString & "\" & "ExportIMP.csv")
                    swexport.Write(strSHEET.ToString)
                    swexport.Close()
                    TowAdminGlobal.AppendSB("File saved, opening file for viewing.")
                    ' The file is handed on by its full path only after the writer has been
                    ' closed, so the complete text is on disk before it is opened.
                    OpenFileForViewing(CurDir().ToString & "\" & "ExportIMP.csv")
                Else
                    ' ProcessingPause is raised only for the duration of the modal message and
                    ' lowered as soon as it is dismissed.
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("There were no records to export, please execute your search again.", MsgBoxStyle.OkOnly, "Export to CSV")
                    TowAdminGlobal.ProcessingPause = False
                End If
                ' Clears the builder's contents before dropping the reference; the export text is
                ' not needed after the file is written.
                strSHEET.Remove(0, strSHEET.Length)
                strSHEET = Nothing
            Catch ex As Exception
                ' Any failure while building or saving ends the export here. The connection state
                ' is restored the same way as in the normal path, so a thrown row lookup does not
                ' leave the connection held open.
                TowAdminGlobal.KeepDBConnectionOpen = False
                If OleDbConnection1.State = ConnectionState.Open Then OleDbConnection1.Close()
                TowAdminGlobal.AppendSB(Name.ToString & ": FNDIMP PrintReport")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                ' The error name, message and stack are added to the status log before LogGSB is
                ' called, so they are included in what it records.
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                ' Like with * wildcards matches the message of the file-in-use error from the
                ' StreamWriter constructor. It gets a specific instruction, and every other error
                ' shows its full message and stack.
                If ex.Message Like "*process cannot access*" Then
                    MsgBox("The previous CSV export is still open. Please save and close the file to a different location before trying to export a new set of records.", MsgBoxStyle.OkOnly, "Export to CSV")
                Else
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
                End If
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
        End If
        ' This decrement pairs with the increment at the start and runs on every path, including
        ' failed queries and caught errors. Only when the count falls to zero (clamped so it never
        ' goes negative) is WorkingBit cleared and XPO released. A nested call returning to 1
        ' leaves both in place for the outer operation.
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            XPO = Nothing
            GC.Collect()
        End If
    End Sub

End Class
