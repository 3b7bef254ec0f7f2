' Loads agency data over an OLE DB connection built from shared settings, selects the
' specific-date option and adds report choices to the picker when the county setting allows them.
' Reporting_Load brackets its work with shared flags and a shared nesting counter, so only the
' outermost loading form starts and stops the progress display. SetTray turns an integer tray
' value into a Crystal Reports paper source, falling back to a search of the printer's own paper
' sources. GetDSPFindData takes one tbl_DISPATCH row by position, looks up the tbl_RC_DATA row and
' impound record for that row's call number, and returns every value through ByRef parameters,
' with blank values replaced by placeholders.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Reporting
    Inherits System.Windows.Forms.Form

    Friend WithEvents radSpecificDate As System.Windows.Forms.RadioButton
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboSelectReport As System.Windows.Forms.ComboBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnCreateReportSet As System.Windows.Forms.Button
    ''' <summary>
    ''' Its connection string is assigned in Reporting_Load before Load_tbl_AGENCY runs, so anything
    ''' loaded through it must come after that step.
    ''' </summary>
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' GetDSPFindData calls Load_tbl_IMPOUNDS with a call number, then reads only the first row of
    ''' tbl_IMPOUNDS.
    ''' </summary>
    Friend WithEvents DS_tbl_IMPOUNDS1 As DS_tbl_IMPOUNDS
    ''' <summary>
    ''' Supplies tbl_DISPATCH rows, which are read by position, and tbl_RC_DATA rows, which are
    ''' looked up by call number.
    ''' </summary>
    Friend WithEvents DS_tbl_DISPATCH1 As DS_tbl_DISPATCH

    ''' <summary>
    ''' SubFormLoading, NoEvents and WorkingBit stay raised for the whole load and are cleared near
    ''' the end, before the form may close itself.
    ''' </summary>
    Private Sub Reporting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        NoEvents = True
        WorkingBit = True
        ' The shared counter tracks nested loads. Going from 0 to 1 makes this the outermost load,
        ' so it resets the splash values and starts the progress display. Going from 1 to 2 skips
        ' that block and leaves the display already running. A count below 1 is clamped back to 1.
        XProcessCount = XProcessCount + 1 : Dim ProgressLevel As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100  'Set maximum. This can vary.
            SplashProgress = 1
            ProgressLevel.Start()
        End If

        AppendSB("Start Loading Dataset...")
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        SplashProgress = 50

        Load_tbl_AGENCY()
        SplashProgress = 70

        ' DBLockedProceed is read after the agency load. When it is False, ProcessingPause is
        ' raised only while the message box is open.
        If DBLockedProceed = True Then

            radSpecificDate.Checked = True
            dtpStartDate.Enabled = True

        Else
            ProcessingPause = True
            MsgBox("Unable to Load from Database (Reporting_Load)", MsgBoxStyle.OkOnly, "Load Database Information Failed")
            ProcessingPause = False
            AppendSB("Load Dataset Failed - ")
        End If


        If Security_Activate Then
        End If

        ' When NotExpired is False, both the print and report-set buttons are disabled, and the
        ' rest of the form still loads.
        If NotExpired = False Then
            btnPrint.Enabled = False
            btnCreateReportSet.Enabled = False
        End If

        ' Report names are added only for "KING" or "ALL". Any other county leaves the list
        ' without them, and "-" is always the first entry added.
        If CountyName = "KING" Or CountyName = "ALL" Then
            cboSelectReport.Items.Add("-")
            cboSelectReport.Items.Add("SPD - Dispatch Log")
            cboSelectReport.Items.Add("SPD - Master Log")
            cboSelectReport.Items.Add("SPD - Evidence Hold")
            cboSelectReport.Items.Add("SPD - Scofflaw Auctions")
            cboSelectReport.Items.Add("SPD - Scofflaw Releases")
            cboSelectReport.Items.Add("SPD - OSB Performance")
            cboSelectReport.Items.Add("SPD - 91N Performance")
            cboSelectReport.Items.Add("SPD - APPT Performance")
            cboSelectReport.Items.Add("SPD - DWLS Prepared for Auction")

        End If

        SplashProgress = 100
        AppendSB("End Loading Dataset")

        ' On a single-line If, every statement after Then runs only when the condition holds.
        ' Example: a lone form goes 1 to 0 and clears WorkingBit, releases the progress object and
        ' forces a collection. A nested form goes 2 to 1 and leaves all of that to the outer load.
        XProcessCount = XProcessCount - 1 : If XProcessCount <= 0 Then XProcessCount = 0 : WorkingBit = False : ProgressLevel = Nothing : GC.Collect()

        SubFormLoading = False
        NoEvents = False
        LogGSB()
        ' The close happens only after the flags are cleared and LogGSB has run, so DBLockedFail
        ' ends the form once loading has fully unwound.
        If DBLockedFail Then Me.Close()
    End Sub


    ''' <summary>
    ''' Every named case assigns the matching PaperSource member, so known values pass through
    ''' unchanged. Because oRPT is ByRef, the caller's variable changes as well as the return value.
    ''' </summary>
    Private Function SetTray(ByRef oRPT As PaperSource, ByVal TrayValue As Integer) As PaperSource
        Select Case TrayValue
            Case PaperSource.Auto
                oRPT = PaperSource.Auto
            Case PaperSource.Cassette
                oRPT = PaperSource.Cassette
            Case PaperSource.Envelope
                oRPT = PaperSource.Envelope
            Case PaperSource.EnvManual
                oRPT = PaperSource.EnvManual
            Case PaperSource.LargeCapacity
                oRPT = PaperSource.LargeCapacity
            Case PaperSource.LargeFormat
                oRPT = PaperSource.LargeFormat
            Case PaperSource.Lower
                oRPT = PaperSource.Lower
            Case PaperSource.Manual
                oRPT = PaperSource.Manual
            Case PaperSource.Middle
                oRPT = PaperSource.Middle
            Case PaperSource.SmallFormat
                oRPT = PaperSource.SmallFormat
            Case PaperSource.Tractor
                oRPT = PaperSource.Tractor
            Case PaperSource.Upper
                oRPT = PaperSource.Upper
            ' An unnamed value is compared with the Kind of each paper source on a new
            ' PrintDocument's printer settings. On a match, RawKind is cast to the Crystal
            ' PaperSource. If nothing matches, oRPT keeps whatever value the caller passed in.
            Case Else
                AppendSB("Matching PSID " & TrayValue & " to Tray")
                Dim PageSettings As New Drawing.Printing.PrintDocument
                Dim CurrentSource As Drawing.Printing.PaperSource
                Dim _TrayCurrent As Integer = 0
                Dim _TrayMax As Integer = PageSettings.PrinterSettings.PaperSources.Count
                Dim _TrayMatched As Boolean = False

                If PageSettings.PrinterSettings.PaperSources.Count > 0 Then
                    While _TrayCurrent < _TrayMax
                        AppendSB("Tray " & _TrayCurrent.ToString & " of " & _TrayMax.ToString)
                        CurrentSource = PageSettings.PrinterSettings.PaperSources.Item(_TrayCurrent)
                        If TrayValue = CurrentSource.Kind Then
                            oRPT = CType(CurrentSource.RawKind, CrystalDecisions.Shared.PaperSource)
                            _TrayMatched = True
                            AppendSB(CurrentSource.Kind & " = " & "True (" & CurrentSource.SourceName & ")")
                            ' Setting the index to the max, then applying the increment below,
                            ' ends the loop at the first match. Example: with 3 sources and a
                            ' match at index 1, the index becomes 3, then 4, and the loop exits.
                            _TrayCurrent = _TrayMax
                        Else
                            AppendSB(CurrentSource.Kind)
                        End If
                        _TrayCurrent = _TrayCurrent + 1
                    End While
                End If
                AppendSB("PSID " & TrayValue & " = " & "Tray " & oRPT.ToString)
                AppendSB("End Matching PSID to Tray (Reports)")

        End Select
        Return oRPT
    End Function
    ''' <summary>
    ''' parRowCount is a position within tbl_DISPATCH and must be in range, or the indexer fails.
    ''' Every other parameter is output only. Any value passed in is overwritten on every path.
    ''' </summary>
    Private Sub GetDSPFindData( _
    ByVal parRowCount As Integer, _
    ByRef parCallNumber As String, _
    ByRef parLicense As String, _
    ByRef parVIN As String, _
    ByRef parMake As String, _
    ByRef parModel As String, _
    ByRef parColor As String, _
    ByRef parBillingName As String, _
    ByRef parReqPickupTime As Date, _
    ByRef parActPickupTime As Date, _
    ByRef parActDropTime As Date, _
    ByRef parDepartureTime As Date, _
    ByRef parCallTime As Date, _
    ByRef parDispTime As Date, _
    ByRef parAcctCode As String, _
    ByRef parPDCode As String, _
    ByRef parReasonCode As String, _
    ByRef parDeptCode As String, _
    ByRef parZone As String, _
    ByRef parTruck As String, _
    ByRef parDriver As String, _
    ByRef parPickupLoc As String, _
    ByRef parDropLoc As String, _
    ByRef parAgencyName As String, _
    ByRef parPickupAddress As String _
    )

        'Begin GetDSPFindData

        parCallNumber = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).CALL_NUMBER.ToString

        'BEGIN Time
        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).CALL_TIME.ToString = "" Then
            parCallTime = NullDate
        Else : parCallTime = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).CALL_TIME
        End If

        ' parDispTime receives the estimated pickup time and parDepartureTime the estimated drop
        ' time. Each time field whose string form is empty becomes NullDate.
        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).PICKUP_TIME_ESTIMATED.ToString = "" Then
            parDispTime = NullDate
        Else : parDispTime = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).PICKUP_TIME_ESTIMATED
        End If

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).PICKUP_TIME_REQUESTED.ToString = "" Then
            parReqPickupTime = NullDate
        Else : parReqPickupTime = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).PICKUP_TIME_REQUESTED
        End If

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).PICKUP_TIME_ACTUAL.ToString = "" Then
            parActPickupTime = NullDate
        Else : parActPickupTime = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).PICKUP_TIME_ACTUAL
        End If

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).DROP_TIME_ESTIMATED.ToString = "" Then
            parDepartureTime = NullDate
        Else : parDepartureTime = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).DROP_TIME_ESTIMATED
        End If

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).DROP_TIME_ACTUAL.ToString = "" Then
            parActDropTime = NullDate
        Else : parActDropTime = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).DROP_TIME_ACTUAL
        End If
        'END Time

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).VEHICLE_VIN.ToString = "" Then
            ' For VIN, license, make, model, color and billing name, only an empty string becomes
            ' "N/A". A "." is kept as is, unlike the fields further down.
            parVIN = "N/A"
        Else : parVIN = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).VEHICLE_VIN.ToString
        End If

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).VEHICLE_LICENSE_NUMBER.ToString = "" Then
            parLicense = "N/A"
        Else : parLicense = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).VEHICLE_LICENSE_NUMBER.ToString
        End If

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).VEHICLE_MAKE.ToString = "" Then
            parMake = "N/A"
        Else : parMake = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).VEHICLE_MAKE.ToString
        End If

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).VEHICLE_MODEL.ToString = "" Then
            parModel = "N/A"
        Else : parModel = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).VEHICLE_MODEL.ToString
        End If

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).VEHICLE_COLOR.ToString = "" Then
            parColor = "N/A"
        Else : parColor = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).VEHICLE_COLOR.ToString
        End If

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).BILLING_NAME.ToString = "" Then
            parBillingName = "N/A"
        Else : parBillingName = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).BILLING_NAME.ToString
        End If

        ' Only the first matching tbl_RC_DATA row is used, and Select is re-run for every check.
        ' Columns are read by position: 0 account, 5 post-dispatch status, 6 reason, 1 department
        ' and 8 zone. Reordering the table's columns would change which value lands in each
        ' output. Empty or "." values become "N/A".
        If DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'").Length > 0 Then

            If DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(0).ToString = "" Then 'Account
                parAcctCode = "N/A"
            ElseIf DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(0).ToString = "." Then
                parAcctCode = "N/A"
            Else : parAcctCode = DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(0).ToString
            End If

            If DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(5).ToString = "" Then 'Post Dispatch Status
                parPDCode = "N/A"
            ElseIf DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(5).ToString = "." Then
                parPDCode = "N/A"
            Else : parPDCode = DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(5).ToString
            End If

            If DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(6).ToString = "" Then 'Reason Code
                parReasonCode = "N/A"
            ElseIf DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(6).ToString = "." Then
                parReasonCode = "N/A"
            Else : parReasonCode = DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(6).ToString
            End If

            If DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(1).ToString = "" Then 'Department Code
                parDeptCode = "N/A"
            ElseIf DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(1).ToString = "." Then
                parDeptCode = "N/A"
            Else : parDeptCode = DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(1).ToString
            End If

            If DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(8).ToString = "" Then 'Zone
                parZone = "N/A"
            ElseIf DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(8).ToString = "." Then
                parZone = "N/A"
            Else : parZone = DS_tbl_DISPATCH1.tbl_RC_DATA.Select("RC_DATA_DSP_CALL = '" & parCallNumber & "'")(0).Item(8).ToString
            End If

        Else
            ' When no row matches the call number, all five coded fields fall back to "N/A" rather
            ' than keeping the caller's values.
            parAcctCode = "N/A"
            parPDCode = "N/A"
            parReasonCode = "N/A"
            parDeptCode = "N/A"
            parZone = "N/A"

        End If

        ' Truck and driver map empty or "." to "N/A". The pickup location, pickup address and drop
        ' location below map the same inputs to "UNKNOWN".
        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).TRUCK_NUMBER.ToString = "" Then
            parTruck = "N/A"
        ElseIf DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).TRUCK_NUMBER.ToString = "." Then
            parTruck = "N/A"
        Else : parTruck = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).TRUCK_NUMBER.ToString
        End If

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).EMPLOYEE_CODE.ToString = "" Then
            parDriver = "N/A"
        ElseIf DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).EMPLOYEE_CODE.ToString = "." Then
            parDriver = "N/A"
        Else : parDriver = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).EMPLOYEE_CODE.ToString
        End If

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).PICKUP_LOCATION.ToString = "" Then
            parPickupLoc = "UNKNOWN"
        ElseIf DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).PICKUP_LOCATION.ToString = "." Then
            parPickupLoc = "UNKNOWN"
        Else : parPickupLoc = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).PICKUP_LOCATION.ToString
        End If

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).PICKUP_ADDRESS.ToString = "" Then
            parPickupAddress = "UNKNOWN"
        ElseIf DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).PICKUP_ADDRESS.ToString = "." Then
            parPickupAddress = "UNKNOWN"
        Else : parPickupAddress = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).PICKUP_ADDRESS.ToString
        End If

        If DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).DROP_LOCATION.ToString = "" Then
            parDropLoc = "UNKNOWN"
        ElseIf DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).DROP_LOCATION.ToString = "." Then
            parDropLoc = "UNKNOWN"
        Else : parDropLoc = DS_tbl_DISPATCH1.tbl_DISPATCH(parRowCount).DROP_LOCATION.ToString
        End If

        ' The impound lookup depends on parCallNumber, which was set at the top of this method.
        ' The BindingContext count shows whether that load left any tbl_IMPOUNDS rows, and only
        ' row 0's AGENCY_NAME is used. Empty, "." or no rows at all gives "N/A".
        Load_tbl_IMPOUNDS(parCallNumber)
        If Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count > 0 Then
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AGENCY_NAME.ToString = "" Then
                parAgencyName = "N/A"

            ElseIf DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AGENCY_NAME.ToString = "." Then
                parAgencyName = "N/A"
            Else
                parAgencyName = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AGENCY_NAME.ToString
            End If
        Else
            parAgencyName = "N/A"
        End If

    End Sub

End Class
