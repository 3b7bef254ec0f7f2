' A Windows form that loads its lookup tables, applies permissions to the report buttons, maps
' tray codes to Crystal Reports paper sources and clears truck records. The load handler shares a
' nesting counter, XProcessCount, with other processing code, so only the outermost caller starts
' and later releases the progress display. SetTray returns a PaperSource for a numeric tray value,
' searching the default printer's trays when the value has no fixed mapping. CleanDB fills the
' truck dataset, steps through it calling DeleteRow, and then saves with UpdateDataSet.
Imports System.Data.OleDb
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports CrystalDecisions.Shared

Partial Public Class ROIReports
    Inherits System.Windows.Forms.Form


    Private Sub ROIReports_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SubFormLoading = True
        WorkingBit = True
        ' The counter is raised before the check, so a value of 1 means no other processing is
        ' active, and only then is the progress display reset and started.
        XProcessCount += 1
        Dim xProcess As New ClassXProcessing(10)

        If XProcessCount > 1 Then
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xProcess.Start()
        End If

        ' The connection string must be set before the table loads below, which presumably use
        ' this connection.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)


        Load_tbl_PRINT_CONFIG()
        Load_tbl_EMPLOYEE()
        Load_tbl_COMMISSION_RATE()
        Load_tbl_AGENCY()
        BindLists(Me)
        ' After the lists are bound, no employee is selected, and the name label stays hidden
        ' until one is chosen.
        COMcboEmployee.SelectedIndex = -1
        COMlblEmployeeName.Visible = False
        'Check User Permissions
        If Security_Activate = True Then
            ' The vehicle and driver print and view buttons are disabled only when security is
            ' active and the user lacks financial permission.
            If Security_Financial = False Then
                VEHbtnPrint.Enabled = False
                DVRbtnPrint.Enabled = False
                VEHbtnView.Enabled = False
                DVRbtnView.Enabled = False
            End If
        End If

        SubFormLoading = False
        LogGSB()

        ' The counter drops back to zero only for the outermost caller, which then clears
        ' WorkingBit and releases the progress object.
        XProcessCount -= 1
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0
            WorkingBit = False
            xProcess = Nothing
            GC.Collect()
        End If

    End Sub


#Region "SetTray"


    ''' <summary>
    ''' oRPT is both updated through ByRef and returned, so an unmatched value leaves the caller's
    ''' setting unchanged. For example, 7 gives Auto and 3 gives Middle.
    ''' </summary>
    Private Function SetTray(ByRef oRPT As CrystalDecisions.Shared.PaperSource, TrayValue As Integer) As CrystalDecisions.Shared.PaperSource


        Select Case TrayValue

            Case 7
                oRPT = PaperSource.Auto
            Case 14
                oRPT = PaperSource.Cassette
            Case 5
                oRPT = PaperSource.Envelope
            Case 6
                oRPT = PaperSource.EnvManual
            Case 11
                oRPT = PaperSource.LargeCapacity
            Case 10
                oRPT = PaperSource.LargeFormat

            Case 2
                oRPT = PaperSource.Lower
            Case 4
                oRPT = PaperSource.Manual
            Case 3
                oRPT = PaperSource.Middle
            Case 9
                oRPT = PaperSource.SmallFormat
            Case 8
                oRPT = PaperSource.Tractor
            Case 1
                oRPT = PaperSource.Upper


            ' Other values are compared with each tray's Kind on the default printer, and the
            ' first match has its RawKind cast to a Crystal PaperSource.
            Case Else
                AppendSB("Matching PSID " & TrayValue & " to Tray")
                Dim PrtDocSPrinter As New System.Drawing.Printing.PrintDocument
                Dim PrtDocSX As System.Drawing.Printing.PaperSource
                Dim PrtDocLoop As Integer = 0
                Dim PrtDocCount As Integer = 0
                Dim PrtDocFound As Boolean = False

                PrtDocCount = PrtDocSPrinter.PrinterSettings.PaperSources.Count

                PrtDocFound = False

                If PrtDocSPrinter.PrinterSettings.PaperSources.Count > 0 Then

                    While PrtDocLoop < PrtDocCount
                        AppendSB("Tray " & PrtDocLoop.ToString & " of " & PrtDocCount.ToString)
                        PrtDocSX = (PrtDocSPrinter.PrinterSettings.PaperSources(PrtDocLoop))
                        If TrayValue = PrtDocSX.Kind Then
                            oRPT = CType(PrtDocSX.RawKind, CrystalDecisions.Shared.PaperSource)
                            PrtDocFound = True
                            AppendSB(PrtDocSX.Kind & " = True (" & PrtDocSX.SourceName & ")")
                            ' Setting the index to the count, plus the increment below, ends the
                            ' loop after the first match.
                            PrtDocLoop = PrtDocCount
                        Else
                            AppendSB(CStr(PrtDocSX.Kind))
                        End If
                        PrtDocLoop += 1
                    End While
                End If

                AppendSB("PSID " & TrayValue & " = Tray " & oRPT.ToString)
                AppendSB("End Matching PSID to Tray (Reports)")

        End Select


        Return oRPT

    End Function

#End Region

    Private Sub CleanDB()

        DS_ROI_Truck1.Clear()
        DA_tbl_ROI_TRUCK.SelectCommand.CommandText = "" &
            "SELECT" & " " & _
            "BASE_RATE, " & _
            "INVOICE_NUMBER, " & _
            "MILEAGE_RATE, " & _
            "MISC_CHARGE, " & _
            "PAYMENT_BASE, " & _
            "TOW_TIME, " & _
            "TRUCK_NUMBER, " & _
            "ROW_ID, " & _
            "EXPENDITURES, " & _
            "TOW_DATE " & _
            "FROM tbl_ROI_TRUCK"

        ' The connection is closed in Finally whether or not Fill succeeds, and an error is logged
        ' and shown with the pause flags raised until the box is dismissed.
        Try
            OleDbConnection1.Open()
            DA_tbl_ROI_TRUCK.Fill(DS_ROI_Truck1)
        Catch ex As Exception
            AppendSB(Name.ToString & ": DVR View (6)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try

        Dim RecLoop As Integer = 0
        Dim RecCnt As Integer = 0

        ' Because the dataset was cleared first, the count covers only rows this Fill added.
        ' DeleteRow runs once per counted row, with the binding position stepped after each call
        ' and progress advanced by one.
        Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Position() = RecLoop
        RecCnt = Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Count
        AppendSB("Perform Cleanup...")
        While RecLoop < RecCnt
            DeleteRow()
            RecLoop += 1
            Me.BindingContext(DS_ROI_Truck1, "tbl_ROI_TRUCK").Position() = RecLoop
            SplashProgress += 1
        End While
        UpdateDataSet()

    End Sub

End Class
