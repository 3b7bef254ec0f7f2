' Prepares a financial sales printing form and picks the paper tray for its Crystal reports. On
' load, the form sets the shared processing counters and splash state and points the OleDb
' connection at the configured database. It then loads the print configuration and fills the
' company-info dataset for list binding. Buttons are locked out when security denies financial
' access. SetTray turns an integer tray code into a Crystal PaperSource, either from a fixed table
' or by matching the default printer's paper sources.
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Math
Imports System.Threading.Thread
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI
Partial Public Class FINIMPSales
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDataAdapter3 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_Company_Info1 As TowAdmin.DS_Company_Info

#Region " ---------- Startup / Load / Close ----------"

    ''' <summary>
    ''' XProcessCount is shared across forms. Only the outermost caller, whose increment leaves it
    ''' at 1, resets SplashProgress and starts the ClassXProcessing indicator. Nested callers skip
    ''' that and rely on the one already running.
    ''' </summary>
    Private Sub FINIMPSales_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        SubFormLoading = True
        WorkingBit = True
        XProcessCount += 1
        Dim XPr As New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            XPr.Start()
        End If

        'connect db
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' This call sits outside the Try below, so an exception from it is not logged or shown by
        ' this method.
        Load_tbl_PRINT_CONFIG()

        ' Fill and BindLists share one handler, so if Fill throws, the lists are not bound. The
        ' error is logged through AppendSB and LogGSB before the message box.
        Try
            OleDbDataAdapter3.Fill(Me.DS_Company_Info1)
            BindLists(Me)
        Catch ex As Exception
            AppendSB(Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags stay raised only while the modal message box is open and are
            ' cleared as soon as it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' The buttons are disabled only when security is active and financial access is false.
        ' Otherwise they keep their designer state.
        If Security_Activate = True Then
            If Security_Financial = False Then
                btnPrint.Enabled = False
                btnShow.Enabled = False
            End If
        End If

        SubFormLoading = False

        LogGSB()

        ' This pairs with the increment at load start. Only when the count falls to zero are
        ' WorkingBit cleared and the indicator released.
        XProcessCount -= 1
        If XProcessCount > 0 Then
        Else
            XProcessCount = 0
            WorkingBit = False
            XPr = Nothing
            GC.Collect()
        End If

    End Sub



#End Region

#Region " ---------- Tray Selection ----------"

    ''' <summary>
    ''' The chosen source is written both to the ByRef argument and to the return value. A known
    ''' code maps directly; for example, 14 gives Cassette. Any other code is compared against each
    ''' source's Kind, and a match yields that source's RawKind cast to the Crystal enum. With no
    ''' match, the caller's incoming value comes back unchanged.
    ''' </summary>
    Private Function SetTray(ByRef oRPT As CrystalDecisions.Shared.PaperSource, ByVal TrayValue As Integer) As CrystalDecisions.Shared.PaperSource

        Select Case TrayValue
            Case 7
                oRPT = CrystalDecisions.Shared.PaperSource.Auto
            Case 14
                oRPT = CrystalDecisions.Shared.PaperSource.Cassette
            Case 5
                oRPT = CrystalDecisions.Shared.PaperSource.Envelope
            Case 6
                oRPT = CrystalDecisions.Shared.PaperSource.EnvManual
            Case 11
                oRPT = CrystalDecisions.Shared.PaperSource.LargeCapacity
            Case 10
                oRPT = CrystalDecisions.Shared.PaperSource.LargeFormat
            Case 2
                oRPT = CrystalDecisions.Shared.PaperSource.Lower
            Case 4
                oRPT = CrystalDecisions.Shared.PaperSource.Manual
            Case 3
                oRPT = CrystalDecisions.Shared.PaperSource.Middle
            Case 9
                oRPT = CrystalDecisions.Shared.PaperSource.SmallFormat
            Case 8
                oRPT = CrystalDecisions.Shared.PaperSource.Tractor
            Case 1
                oRPT = CrystalDecisions.Shared.PaperSource.Upper

            Case Else
                AppendSB("Matching PSID " & TrayValue & " to Tray")
                Dim PrintDocument1 As New Printing.PrintDocument
                Dim sources As System.Drawing.Printing.PaperSource
                Dim TrayFound As Boolean
                Dim CurTray As Integer = 0
                Dim NumTrays As Integer = PrintDocument1.PrinterSettings.PaperSources.Count
                TrayFound = False
                If PrintDocument1.PrinterSettings.PaperSources.Count > 0 Then
                    Do While CurTray < NumTrays
                        AppendSB("Tray " & CurTray.ToString & " of " & NumTrays.ToString)
                        sources = PrintDocument1.PrinterSettings.PaperSources(CurTray)
                        If TrayValue = sources.Kind Then
                            oRPT = CType(sources.RawKind, CrystalDecisions.Shared.PaperSource)
                            TrayFound = True
                            AppendSB(CInt(sources.Kind).ToString & " = True (" & sources.SourceName & ")")
                            ' Setting CurTray to NumTrays, followed by the increment below, ends
                            ' the loop at the first matching tray.
                            CurTray = NumTrays
                        Else
                            AppendSB(CInt(sources.Kind).ToString)
                        End If
                        CurTray += 1
                    Loop
                End If
                ' The log shows the final value, which is the caller's original one when no tray
                ' matched.
                AppendSB("PSID " & TrayValue.ToString & " = Tray " & oRPT.ToString)
                AppendSB("End Matching PSID to Tray (Reports)")
        End Select
        Return oRPT
    End Function


#End Region

End Class
