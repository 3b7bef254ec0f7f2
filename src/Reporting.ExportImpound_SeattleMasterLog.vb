' Builds a CSV export of impound records for one of several named Seattle police reports, then
' saves it and opens it for viewing. The report name and SQL_DatabaseType select a filter clause
' for ImpoundReport. When that call returns True, each row of
' DS_IMP_Find_Results1.qry_IMPOUND_INFO is read through GetIMPFindData, and its matching
' tbl_RC_DATA rows are loaded with Load_tbl_RC_DATA. Each row becomes one line of ExportIMP.csv.
' Shared form state (XProcessCount, WorkingBit, the splash progress fields, KeepDBConnectionOpen
' and the pause flags) is raised at the start and lowered at the end, so every path must reach the
' closing decrement.
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.Text
Imports Telerik.WinControls.UI
Imports System.Windows.Forms
Imports System.IO

Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
'============================================================================================================
Partial Public Class Reporting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' parReportName must equal one of the case labels exactly. Any other name leaves PassBit
    ''' False, so no query, file or message happens, and only the counter bookkeeping runs.
    ''' </summary>
    Private Sub ExportImpound_SeattleMasterLog(parReportName As String)

        ' Boolean defaults to False, and only an ImpoundReport call sets it. An unmatched report
        ' name, or a SQL_DatabaseType other than "MDE" or "SQL", therefore skips the whole export.
        Dim PassBit As Boolean

        AppendSB("Scan Complete, Exporting Results")

        ' WorkingBit stays True until the closing block finds XProcessCount back at zero, so
        ' overlapping runs keep it set until the last one ends.
        WorkingBit = True

        ' XProcessCount counts runs in progress. Only the first run (count 1) resets the splash
        ' range to 100 and starts IdleThread. A second overlapping run goes from 1 to 2 and leaves
        ' the splash values alone.
        XProcessCount += 1
        Dim IdleThread As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            IdleThread.Start()
        End If




        ' Each filter string starts with " AND", so it only forms valid SQL when appended after an
        ' existing condition. An empty string means no extra filter.
        Select Case parReportName
            Case "SPD - Notice of Impoundment"
                Exit Select
            Case "SPD - DWLS Deposit by Claimant"
                ' The MDE and SQL branches differ only in literal syntax: MDE uses Access-style
                ' TRUE/FALSE and #date#, and SQL uses 1/0 and a quoted date string. Any filter
                ' change must be made in both branches.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        PassBit = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'DWLS') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = FALSE)")
                    Case "SQL"
                        PassBit = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'DWLS') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = 0)")
                End Select
            Case "SPD - DWLS Prepared for Auction"
                Select Case SQL_DatabaseType
                    Case "MDE"
                        PassBit = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'DWLS') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = FALSE)")
                    Case "SQL"
                        PassBit = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'DWLS') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = 0)")
                End Select
            Case "SPD - Evidence Hold"
                Select Case SQL_DatabaseType
                    Case "MDE"
                        PassBit = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'EVIDENCE') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = FALSE)")
                    Case "SQL"
                        PassBit = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'EVIDENCE') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = 0)")
                End Select
            ' The master log passes an empty filter for both database types, so every record
            ' ImpoundReport finds is exported.
            Case "SPD - Master Log"
                Select Case SQL_DatabaseType
                    Case "MDE"
                        PassBit = ImpoundReport("")
                    Case "SQL"
                        PassBit = ImpoundReport("")
                End Select
            ' These two cases have no statements, and a VB Select does not fall through to the
            ' next case. Both report names therefore leave PassBit False.
            Case "SPD - OSB Performance"
            Case "SPD - 91N Performance"
            Case "SPD - Scofflaw Auctions"
                Select Case SQL_DatabaseType
                    Case "MDE"
                        ' Scofflaw auctions require REMOVE_INVENTORY true and an AUCTION_DATE
                        ' later than 1/2/1901. The releases report below uses the same test on
                        ' RELEASE_DATE instead.
                        PassBit = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'SCOFFLAW') AND (tbl_IMPOUNDS.AUCTION_DATE > #1/2/1901#) AND (tbl_IMPOUNDS.REMOVE_INVENTORY = TRUE)")
                    Case "SQL"
                        PassBit = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'SCOFFLAW') AND (tbl_IMPOUNDS.AUCTION_DATE > '1/2/1901') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = 1)")
                End Select
            Case "SPD - Scofflaw Releases"
                Select Case SQL_DatabaseType
                    Case "MDE"
                        PassBit = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'SCOFFLAW') AND (tbl_IMPOUNDS.RELEASE_DATE > #1/2/1901#) AND (tbl_IMPOUNDS.REMOVE_INVENTORY = TRUE)")
                    Case "SQL"
                        PassBit = ImpoundReport(" AND (tbl_RC_DATA.RC_DATA_PD_CODE = 'SCOFFLAW') AND (tbl_IMPOUNDS.RELEASE_DATE > '1/2/1901') AND (tbl_IMPOUNDS.REMOVE_INVENTORY = 1)")
                End Select
        End Select

        ' All export work sits inside the Try so that a failure still resets KeepDBConnectionOpen,
        ' closes the connection and tells the user.
        If PassBit = True Then
            Try
                AppendSB("Impound Search - Click Export to CSV")

                ' SB holds the whole file in memory: a title line, a blank line, a header row,
                ' then one line per record.
                Dim SB As New StringBuilder

                Dim A As Integer = 0
                Dim B As Integer = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Count
                Dim TOW_SIZECLASS, VEH_VIN, VEH_PLATE, VEH_MAKE, VEH_MODEL, VEH_COLOR, VEH_LOC As String
                Dim TOW_STORAGE_LOC, OFFICER_DISPATCH, TOW_OPER, IMP_INVOICE As String
                Dim MODEL_YEAR, DEPT_REASON, IMP_EST_STATUS, VEH_REG_STATE, DEPT_FC As String
                Dim IMP_DISPATCH_TIME, ID_REC_LOC, IMP_ID_TO_COL, IMP_SCENE_DEP, IMP_FIELD_REL As String
                Dim IMP_INCIDENT_NO, RPT, DEPT_NO, TOW_TOW_OFFICER, TOW_TRUCK As String
                Dim VEH_BODY_TYPE, DAMAGE, IMP_REC_LOC_ID, IMP_REC_LOC, TOW_CLASSTYPE, PIN As String
                Dim IMP_COMPLETED_DEL As DateTime
                Dim search_return As String
                Dim VEH_LIC_EXP_DATE, IMP_RELEASE_DATE As DateTime
                Dim IMP_ESTIMATE_TOT, IMP_TOTAL_PAID, IMP_BALANCE_DUE As Double

                ' SB is still empty here, so inserting at position 0 just makes the title the
                ' first text. Names with no case get "CUSTOM SPD REPORT".
                Select Case parReportName
                    Case "SPD - Dispatch Log"
                        SB.Insert(0, "SPD DISPATCH LOG")
                    Case "SPD - Notice of Impoundment"
                        SB.Insert(0, "NOTICE OF IMPOUNDMENT")
                    Case "SPD - DWLS Deposit by Claimant"
                        SB.Insert(0, "SPD DWLS DEPOSIT BY CLAIMANT")
                    Case "SPD - DWLS Prepared for Auction"
                        SB.Insert(0, "SPD DWLS PREPARED FOR AUCTION")
                    Case "SPD - Evidence Hold"
                        SB.Insert(0, "SPD EVIDENCE HOLD")
                    Case "SPD - Master Log"
                        SB.Insert(0, "SPD MASTER LOG")
                    Case "SPD - OSB Performance"
                        SB.Insert(0, "OSB PERFORMANCE")
                    Case "SPD - 91N Performance"
                        SB.Insert(0, "91N PERFORMANCE")
                    Case "SPD - Scofflaw Auctions"
                        SB.Insert(0, "SPD SCOFFLAW AUCTIONS")
                    Case "SPD - Scofflaw Releases"
                        SB.Insert(0, "SPD SCOFFLAW RELEASES")
                    Case Else
                        SB.Insert(0, "CUSTOM SPD REPORT")
                End Select

                ' The first CrLf ends the title line and the second leaves a blank line. The 31
                ' header names that follow must stay in the same order as the 31 fields the loop
                ' writes for each record.
                SB.Append(ControlChars.CrLf)
                SB.Append(ControlChars.CrLf)
                SB.Append("INVOICE NUMBER")
                SB.Append(",")
                SB.Append("TIME OF DISPATCH")
                SB.Append(",")
                SB.Append("SPD IMPOUND NUMBER")
                SB.Append(",")
                SB.Append("MAKE")
                SB.Append(",")
                SB.Append("MODEL")
                SB.Append(",")
                SB.Append("VEHICLE BODY")
                SB.Append(",")
                SB.Append("YEAR")
                SB.Append(",")
                SB.Append("COLOR")
                SB.Append(",")
                SB.Append("DAMAGE")
                SB.Append(",")
                SB.Append("LICENSE NUMBER")
                SB.Append(",")
                SB.Append("LICENSE STATE")
                SB.Append(",")
                SB.Append("VIN")
                SB.Append(",")
                SB.Append("IMPOUND LOCATION")
                SB.Append(",")
                SB.Append("SPD TRAFFIC CODE")
                SB.Append(",")
                SB.Append("HOLD TYPE")
                SB.Append(",")
                SB.Append("HOLD TIME")
                SB.Append(",")
                SB.Append("HOLD RELEASE TYPE")
                SB.Append(",")
                SB.Append("INFRACTION #")
                SB.Append(",")
                SB.Append("INCIDENT #")
                SB.Append(",")
                SB.Append("OFFICER #")
                SB.Append(",")
                SB.Append("TRUCK #")
                SB.Append(",")
                SB.Append("DRIVER #")
                SB.Append(",")
                SB.Append("TIME DISPATCHED")
                SB.Append(",")
                SB.Append("TIME ON SCENE")
                SB.Append(",")
                SB.Append("SCENE DEPARTURE TIME")
                SB.Append(",")
                SB.Append("TOWING METHODS")
                SB.Append(",")
                SB.Append("TIME DROPPED AT STORAGE")
                SB.Append(",")
                SB.Append("STORAGE LOT")
                SB.Append(",")
                SB.Append("RELEASE/AUCTION DATE")
                SB.Append(",")
                SB.Append("REDEMPTION METHOD")
                SB.Append(",")
                SB.Append("EXTERNAL RECEIPT #")
                SB.Append(ControlChars.CrLf)

                ' With B records the bar gets B + 1 steps and advances once per record, so B = 40
                ' gives a maximum of 41 and a final value of 40. When B is 0, the earlier values
                ' stay in place.
                If B > 0 Then
                    SplashProgressMax = B + 1
                    SplashProgress = 0
                End If


                AppendSB("Begin Populating List")
                AppendSB("Record Count = " & B)
                ' The binding position moves to the first result row, while the loop itself passes
                ' GetIMPFindData an explicit index A.
                Me.BindingContext(DS_IMP_Find_Results1, "qry_IMPOUND_INFO").Position = 0

                ' Every output variable is given a value before its first use in the loop. The
                ' same variables are reused for every record and are not reset between records.
                TOW_SIZECLASS = ""
                VEH_VIN = ""
                VEH_PLATE = ""
                VEH_MAKE = ""
                VEH_MODEL = ""
                VEH_COLOR = ""
                VEH_LOC = ""
                TOW_STORAGE_LOC = ""
                OFFICER_DISPATCH = ""
                TOW_OPER = ""
                IMP_INVOICE = ""
                MODEL_YEAR = ""
                DEPT_REASON = ""
                IMP_EST_STATUS = ""
                VEH_REG_STATE = ""
                DEPT_FC = ""
                IMP_DISPATCH_TIME = ""
                ID_REC_LOC = ""
                IMP_ID_TO_COL = ""
                IMP_SCENE_DEP = ""
                IMP_FIELD_REL = ""
                IMP_INCIDENT_NO = ""
                RPT = ""
                DEPT_NO = ""
                TOW_TOW_OFFICER = ""
                TOW_TRUCK = ""
                VEH_BODY_TYPE = ""
                DAMAGE = ""
                IMP_REC_LOC_ID = ""
                IMP_REC_LOC = ""
                TOW_CLASSTYPE = ""
                PIN = ""
                IMP_COMPLETED_DEL = CDate("1/1/1901")
                search_return = ""


                ' The flag is cleared, and OleDbConnection1 closed, both after the loop and in the
                ' Catch block, so either exit from the Try leaves it False.
                KeepDBConnectionOpen = True 'set to false prior to return of function

                ' A runs from 0 to B - 1, and each pass appends exactly one CSV line ending in
                ' CrLf.
                While A < B

                    ' Row A's values come back through the long argument list. Their order must
                    ' match GetIMPFindData's parameter list, because the call is positional.
                    GetIMPFindData(A, IMP_INVOICE, VEH_LIC_EXP_DATE, VEH_PLATE, VEH_VIN, VEH_MAKE, VEH_MODEL, VEH_COLOR, VEH_LOC, IMP_ESTIMATE_TOT, TOW_OPER, TOW_SIZECLASS, TOW_STORAGE_LOC, OFFICER_DISPATCH, IMP_RELEASE_DATE, MODEL_YEAR, DEPT_REASON, IMP_EST_STATUS, IMP_TOTAL_PAID, IMP_BALANCE_DUE, VEH_REG_STATE, DEPT_FC, IMP_DISPATCH_TIME, ID_REC_LOC, IMP_ID_TO_COL, IMP_SCENE_DEP, IMP_FIELD_REL, IMP_INCIDENT_NO, RPT, DEPT_NO, TOW_TOW_OFFICER, TOW_TRUCK, VEH_BODY_TYPE, IMP_REC_LOC_ID, IMP_REC_LOC, DAMAGE, PIN, TOW_CLASSTYPE, IMP_COMPLETED_DEL, search_return)

                    ' Loads the tbl_RC_DATA rows for this invoice. Doubling single quotes keeps an
                    ' invoice such as O'B inside the SQL literal as 'O''B'.
                    Load_tbl_RC_DATA(" WHERE RC_DATA_IMP_INVOICE = '" & Replace(IMP_INVOICE, "'", "''") & "'")

                    'INVOICE NUMBER
                    SB.Append("=" & Chr(34) & IMP_INVOICE & Chr(34))
                    ' The invoice is written as =" value ", which spreadsheet programs treat as a
                    ' text formula. An invoice such as 000123 therefore keeps its leading zeros
                    ' instead of showing 123.
                    SB.Append(",")

                    'TIME OF DISPATCH
                    SB.Append(IMP_DISPATCH_TIME)
                    SB.Append(",")

                    'SPD IMPOUND NUMBER
                    If Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count > 0 Then
                        ' Only the first tbl_RC_DATA row is used. The BindingContext count guards
                        ' against an invoice with no RC data, which prints N/A. The traffic code,
                        ' hold type, hold release type and towing method columns repeat this same
                        ' check.
                        SB.Append(Me.DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_DEPT_RECORD.ToString)
                    Else
                        SB.Append("N/A")
                    End If

                    SB.Append(",")

                    'MAKE
                    SB.Append(VEH_MAKE)
                    SB.Append(",")

                    'MODEL
                    SB.Append(VEH_MODEL)
                    SB.Append(",")

                    'VEHICLE BODY
                    SB.Append(VEH_BODY_TYPE)
                    SB.Append(",")

                    'YEAR
                    SB.Append(MODEL_YEAR)
                    SB.Append(",")

                    'COLOR
                    SB.Append(VEH_COLOR)
                    SB.Append(",")

                    'DAMAGE
                    SB.Append(DAMAGE)
                    SB.Append(",")

                    'LICENSE NUMBER
                    SB.Append(VEH_PLATE)
                    SB.Append(",")

                    'LICENSE STATE
                    SB.Append(VEH_REG_STATE)
                    SB.Append(",")

                    'VIN
                    SB.Append(VEH_VIN)
                    SB.Append(",")

                    'IMPOUND LOCATION
                    SB.Append(IMP_REC_LOC & " (" & IMP_REC_LOC_ID & ")")
                    SB.Append(",")

                    'SPD TRAFFIC CODE
                    If Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count > 0 Then
                        SB.Append(Me.DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_REASON_CODE.ToString)
                    Else
                        SB.Append("N/A")
                    End If
                    SB.Append(",")

                    'HOLD TYPE
                    If Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count > 0 Then
                        SB.Append(Me.DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_PD_CODE.ToString)
                    Else
                        SB.Append("N/A")
                    End If
                    SB.Append(",")

                    'HOLD TIME
                    SB.Append(OFFICER_DISPATCH)
                    SB.Append(",")

                    'HOLD RELEASE TYPE 'RCDATA ACCT REFERENCE
                    If Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count > 0 Then
                        ' The HOLD RELEASE TYPE column is filled from RC_DATA_ACCT_REFERENCE.
                        SB.Append(Me.DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_ACCT_REFERENCE.ToString)
                    Else
                        SB.Append("N/A")
                    End If
                    SB.Append(",")

                    'INFRACTION #
                    SB.Append(RPT)
                    SB.Append(",")

                    'INCIDENT #
                    SB.Append(IMP_INCIDENT_NO)
                    SB.Append(",")

                    'OFFICER #
                    SB.Append(DEPT_NO)
                    SB.Append(",")

                    'TRUCK #
                    SB.Append(TOW_TRUCK)
                    SB.Append(",")

                    'DRIVER #
                    SB.Append(TOW_TOW_OFFICER)
                    SB.Append(",")

                    'TIME DISPATCHED
                    SB.Append(ID_REC_LOC)
                    SB.Append(",")

                    'TIME ON SCENE
                    SB.Append(IMP_ID_TO_COL)
                    SB.Append(",")

                    'SCENE DEPARTURE TIME
                    SB.Append(IMP_SCENE_DEP)
                    SB.Append(",")

                    'TOWING METHODS
                    If Me.BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count > 0 Then
                        SB.Append(Me.DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_TOW_METHOD.ToString)
                    Else
                        SB.Append("N/A")
                    End If
                    SB.Append(",")

                    'TIME DROPPED AT STORAGE
                    SB.Append(IMP_FIELD_REL)
                    SB.Append(",")

                    'STORAGE LOT
                    SB.Append(TOW_STORAGE_LOC)
                    SB.Append(",")

                    'RELEASE/AUCTION DATE
                    SB.Append(IMP_RELEASE_DATE)
                    SB.Append(",")

                    'REDEMPTION METHOD
                    If IMP_EST_STATUS = "AUCTIONED" Then
                        SB.Append("A")
                    ElseIf IMP_EST_STATUS = "RELEASED" Then
                        SB.Append("R")
                    Else
                        If IMP_EST_STATUS.StartsWith("IN INVENTORY") Then
                            SB.Append("N/A")
                        Else
                            SB.Append("O")
                        End If
                    End If

                    SB.Append(",")

                    'EXTERNAL RECEIPT #
                    SB.Append(PIN)

                    SB.Append(ControlChars.CrLf)

                    ' The row index and the splash progress advance together, so the bar reaches B
                    ' after the last record.
                    A += 1

                    SplashProgress += 1
                End While
                ' The connection is closed once after all per-record lookups rather than after
                ' each one.
                KeepDBConnectionOpen = False
                If OleDbConnection1.State = ConnectionState.Open Then OleDbConnection1.Close()

                ' A file is written only when ImpoundReport produced at least one row. Otherwise
                ' the user is told to search again, with ProcessingPause set while the message box
                ' is up.
                If B > 0 Then
                    AppendSB("Comma delimited list generated, saving file.")
                    ' The path is always ExportIMP.csv in the current directory, so each export
                    ' overwrites the last. If another program holds the file open, this
                    ' constructor throws, and the Catch block recognises that error.
                    Dim outfile As New StreamWriter(CurDir.ToString & "\" & "ExportIMP.csv")
                    outfile.Write(SB.ToString)
                    outfile.Close()
                    AppendSB("File saved, opening file for viewing.")
                    OpenFileForViewing(CurDir.ToString & "\" & "ExportIMP.csv")
                Else
                    ProcessingPause = True
                    MsgBox("There were no records to export, please execute your search again.", MsgBoxStyle.OkOnly, "Export to CSV")
                    ProcessingPause = False
                End If
                ' The builder is emptied and released once the file is written or skipped, so the
                ' large string is not kept.
                SB.Remove(0, SB.Length)
                SB = Nothing
            Catch ex As Exception
                ' Errors reset the connection state the same way the normal path does, then write
                ' the method name, message and stack through AppendSB and LogGSB before alerting
                ' the user.
                KeepDBConnectionOpen = False
                If OleDbConnection1.State = ConnectionState.Open Then OleDbConnection1.Close()
                AppendSB(Me.Name.ToString & ": FNDIMP PrintReport")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                ' The open-file case is detected by matching the exception text, so it depends on
                ' the message wording. Any other error shows the full message and stack trace.
                If ex.Message Like "*process cannot access*" Then
                    MsgBox("The previous CSV export is still open. Please save and close the file to a different location before trying to export a new set of records.", MsgBoxStyle.OkOnly, "Export to CSV")
                Else
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                End If
                SplashPause = False
                ProcessingPause = False
            End Try
        End If


        ' The counter is lowered on every path through the method. Only when it reaches zero is
        ' WorkingBit cleared, the local IdleThread reference dropped and a garbage collection
        ' forced; a negative count is clamped back to 0.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            IdleThread = Nothing
            GC.Collect()
        End If

    End Sub

End Class
