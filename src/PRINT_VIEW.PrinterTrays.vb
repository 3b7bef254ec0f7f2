' Turns a numeric tray code into a paper source in two forms: SetTray_CR gives a Crystal Reports
' PaperSource value, and SetTray_Win gives a position in the default printer's tray list. Both map
' the codes 1 to 11 and 14 through a fixed Select Case whose numbers match
' System.Drawing.Printing.PaperSourceKind values. Both then walk the trays of a new PrintDocument,
' which reads the default printer's settings, and log each step through AppendSB. The two
' functions share no state and can be called in any order.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The ByRef argument is overwritten and also returned, so the caller's variable holds the
    ''' result; when no case or tray matches, the value passed in comes back unchanged.
    ''' </summary>
    Private Function SetTray_CR(ByRef oRPT As CrystalDecisions.Shared.PaperSource, TrayValue As Integer) As CrystalDecisions.Shared.PaperSource
        'Print to proper Tray
        Select Case TrayValue
            Case 7 'Automatic Feed
                oRPT = CrystalDecisions.Shared.PaperSource.Auto
            Case 14 'Cassette
                oRPT = CrystalDecisions.Shared.PaperSource.Cassette
            Case 5 'Envelope
                oRPT = CrystalDecisions.Shared.PaperSource.Envelope
            Case 6 'Manual Feed
                oRPT = CrystalDecisions.Shared.PaperSource.EnvManual
            Case 11 'Large capacity 
                oRPT = CrystalDecisions.Shared.PaperSource.LargeCapacity
            Case 10 'Large format
                oRPT = CrystalDecisions.Shared.PaperSource.LargeFmt
            Case 2 'Lower 
                oRPT = CrystalDecisions.Shared.PaperSource.Lower
            Case 4 'Manual Feed
                oRPT = CrystalDecisions.Shared.PaperSource.Manual
            Case 3 'Middle 
                oRPT = CrystalDecisions.Shared.PaperSource.Middle
            Case 9 'Small format
                oRPT = CrystalDecisions.Shared.PaperSource.SmallFmt
            Case 8 'Tractor feed
                oRPT = CrystalDecisions.Shared.PaperSource.Tractor
            Case 1 'Upper
                oRPT = CrystalDecisions.Shared.PaperSource.Upper
            ' Other codes, such as 12 or 13 or driver-specific kinds, are looked up on the default
            ' printer, and the first tray whose Kind equals the code supplies its RawKind, cast
            ' straight to a Crystal PaperSource.
            Case Else
                AppendSB("Matching PSID " & TrayValue & " to Tray")
                Dim PD As New PrintDocument
                For ps As Integer = 0 To PD.PrinterSettings.PaperSources.Count - 1
                    AppendSB("Tray " & ps.ToString & " of " & PD.PrinterSettings.PaperSources.Count.ToString)
                    If TrayValue = PD.PrinterSettings.PaperSources(ps).Kind Then
                        oRPT = CType(PD.PrinterSettings.PaperSources(ps).RawKind, CrystalDecisions.Shared.PaperSource)
                        AppendSB(PD.PrinterSettings.PaperSources(ps).Kind & " = True (" & PD.PrinterSettings.PaperSources(ps).SourceName & ")")
                        ' Setting the counter to the last index makes Next end the loop, so the
                        ' first matching tray wins.
                        ps = PD.PrinterSettings.PaperSources.Count - 1
                    Else
                        AppendSB(PD.PrinterSettings.PaperSources(ps).Kind)
                    End If
                Next
                AppendSB("PSID " & TrayValue & " = Tray " & oRPT.ToString)
                AppendSB("End Matching PSID to Tray (Reports)")
        End Select

        Return oRPT
    End Function
    ''' <summary>
    ''' Returns an index into the default printer's PaperSources list, not a kind; for example, code
    ''' 2 gives Lower, and on a printer listing an automatic tray and then a tray named Lower, the
    ''' result is 1.
    ''' </summary>
    Private Function SetTray_Win(TrayValue As Integer) As Integer
        'Print to proper Tray

        Dim oTray As PaperSourceKind = 0
        ' Returned as is when no tray name matches and no tray is automatic feed.
        Dim TrayIndex As Integer = 7
        Select Case TrayValue
            Case 7 'Automatic Feed
                oTray = PaperSourceKind.AutomaticFeed
            Case 14 'Cassette
                oTray = PaperSourceKind.Cassette
            Case 5 'Envelope
                oTray = PaperSourceKind.Envelope
            Case 6 'Manual Feed
                oTray = PaperSourceKind.ManualFeed
            Case 11 'Large capacity 
                oTray = PaperSourceKind.LargeCapacity
            Case 10 'Large format
                oTray = PaperSourceKind.LargeFormat
            Case 2 'Lower 
                oTray = PaperSourceKind.Lower
            Case 4 'Manual Feed
                oTray = PaperSourceKind.Manual
            Case 3 'Middle 
                oTray = PaperSourceKind.Middle
            Case 9 'Small format
                oTray = PaperSourceKind.SmallFormat
            Case 8 'Tractor feed
                oTray = PaperSourceKind.TractorFeed
            Case 1 'Upper
                oTray = PaperSourceKind.Upper
        End Select

        Dim PD As New PrintDocument
        For ps As Integer = 0 To PD.PrinterSettings.PaperSources.Count - 1
            AppendSB("Tray " & (ps + 1).ToString & " of " & PD.PrinterSettings.PaperSources.Count.ToString)
            ' Compares the driver's tray name with the enum member's name, so a tray is found only
            ' when the driver names it exactly like the enum, such as Lower.
            If oTray.ToString = PD.PrinterSettings.PaperSources(ps).SourceName Then
                TrayIndex = ps
                AppendSB(PD.PrinterSettings.PaperSources(ps).Kind & " = True (" & PD.PrinterSettings.PaperSources(ps).SourceName & ")")
                ps = PD.PrinterSettings.PaperSources.Count - 1
            Else
                ' Until a name match ends the loop, each automatic-feed tray overwrites TrayIndex,
                ' so without a match the last such tray is used.
                If PD.PrinterSettings.PaperSources(ps).Kind = PaperSourceKind.AutomaticFeed Then
                    TrayIndex = ps
                End If
                AppendSB(PD.PrinterSettings.PaperSources(ps).Kind)
            End If
        Next
        Return TrayIndex
    End Function


End Class
