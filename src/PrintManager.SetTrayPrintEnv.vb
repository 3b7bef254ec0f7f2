' Prints envelopes through Crystal Reports and chooses the printer tray they feed from. PrintEnv
' picks one of two envelope report classes by a layout label and binds it to the shared address
' data in DS_xds_ADDRESS1. It then sets the printer, the tray and the orientation (from
' PortraitEnv), and prints one copy. Unless the requested tray is Auto, it hands the report's
' paper source to SetTray. SetTray turns the tray code into a Crystal paper source, either
' directly or by searching the trays the printer reports, and logs the search through AppendSB.
Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns a tray code into a Crystal Reports paper source. Codes 1 to 14 are the standard
    ''' Windows bin numbers, the same values System.Drawing.Printing.PaperSourceKind uses, so they
    ''' map straight to the named Crystal values. Any other code is looked up among the trays the
    ''' printer reports. oRPT is ByRef and is also returned. When no tray matches, it comes back
    ''' holding whatever value the caller passed in. The trays are those of parPrinter, or of the
    ''' default printer when it is empty.
    ''' </summary>
    Private Function SetTray(ByRef oRPT As CrystalDecisions.Shared.PaperSource, ByVal TrayValue As Integer, Optional ByVal parPrinter As String = "") As CrystalDecisions.Shared.PaperSource

        ' Codes that have a case here are set directly, with no printer query. Codes 12 and 13
        ' have no case, so they fall through to the tray lookup below like any other unlisted
        ' code. For example, TrayValue 2 gives Lower without touching the printer, while 257 goes
        ' to Case Else.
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
                ' Each step of the search is written through AppendSB, so the log shows every tray
                ' examined and the final choice.
                AppendSB("Matching PSID " & TrayValue & " to Tray")
                ' A new PrintDocument is bound to the default printer; it is pointed at parPrinter
                ' when one is given, so the tray list read here comes from that printer.
                Using pDoc As New System.Drawing.Printing.PrintDocument
                    If parPrinter <> "" Then pDoc.PrinterSettings.PrinterName = parPrinter
                    Dim PaperSource As System.Drawing.Printing.PaperSource
                    Dim TrayFound As Boolean
                    Dim I As Integer = 0
                    Dim J As Integer
                    ' J holds the tray count once, so the loop bound is fixed. With no trays, the
                    ' If below skips the loop and oRPT keeps the caller's value.
                    J = pDoc.PrinterSettings.PaperSources.Count
                    TrayFound = False
                    If pDoc.PrinterSettings.PaperSources.Count > 0 Then
                        Do While I < J
                            AppendSB("Tray " & I.ToString & " of " & J.ToString)
                            PaperSource = pDoc.PrinterSettings.PaperSources(I)
                            ' The comparison uses Kind, the framework's kind for the tray, while
                            ' the value stored comes from RawKind. The first tray whose Kind
                            ' equals TrayValue wins.
                            If TrayValue = PaperSource.Kind Then
                                ' The matching tray's RawKind (its bin) is cast to the Crystal enum.
                                oRPT = CType(PaperSource.RawKind, CrystalDecisions.Shared.PaperSource)
                                TrayFound = True
                                ' A match logs the tray's kind together with SourceName, the name
                                ' the printer gives that tray.
                                AppendSB(PaperSource.Kind & " = True (" & PaperSource.SourceName & ")")
                                I = J 'We found it, so exit loop
                            Else
                                ' A tray that does not match logs only its kind, which gives one
                                ' log line per tray checked.
                                AppendSB(PaperSource.Kind)
                            End If
                            I = I + 1
                        Loop
                    End If
                End Using
                ' oRPT here is either the matched tray's raw value or, when nothing matched, the
                ' value the caller passed in.
                AppendSB("PSID " & TrayValue & " = Tray " & oRPT.ToString)
                AppendSB("End Matching PSID to Tray (Reports)")

        End Select

        ' Because oRPT is ByRef, the caller's variable already holds the result, and the return
        ' value carries the same result.
        Return oRPT

    End Function

    ''' <summary>
    ''' Prints one envelope for the given layout label on parEnvPrinter, from tray parEnvTray. Every
    ''' branch repeats the same steps: create the report, bind the data, set the printer, set the
    ''' tray if needed, set the orientation, print and dispose. The branches differ only in which of
    ''' the two report classes they create.
    ''' </summary>
    Private Sub PrintEnv(ByVal parReportName As String, ByVal parEnvPrinter As String, ByVal parEnvTray As CrystalDecisions.Shared.PaperSource)

        ' The label must match a case exactly. A label with no case falls through the Select, so
        ' nothing is printed and no error is raised.
        Select Case parReportName
            Case "With Return Address"
                ' The Using block disposes the report once printing returns, and also when
                ' PrintToPrinter throws.
                Using oRPT As New CR_XI_ENVELOPE_CM_x
                    ' Whatever DS_xds_ADDRESS1 holds at the moment of the call is what appears on
                    ' the envelope.
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    ' The same printer name is passed to SetTray, so the tray search reads the
                    ' trays of the printer that will actually print.
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    ' For Auto, no tray search runs and the report's paper source is left as the
                    ' report carries it.
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        ' The property is passed ByRef, so VB copies its value into SetTray and
                        ' writes the result back to PrintOptions.PaperSource when the call
                        ' returns. That write-back is how the tray gets applied, and the
                        ' function's return value is ignored. When no tray matches, the same value
                        ' is written back unchanged. parEnvTray is converted to the Integer
                        ' TrayValue, so a source such as Lower reaches SetTray as its numeric
                        ' code.
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    ' PortraitEnv is read from the form at print time and applies to every label
                    ' alike. Any value other than True prints landscape.
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    ' Prints one collated copy. Start and end page 0 ask Crystal for all pages.
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

            ' Runs the same steps as the case above but uses CR_XI_ENVELOPE_CM_x_WORA. Because the
            ' settings are repeated in every branch, any change to tray or orientation handling
            ' has to be made in each case.
            Case "Without Return Address"
                Using oRPT As New CR_XI_ENVELOPE_CM_x_WORA
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

            ' The CENTER, LEFT and RIGHT labels run the same steps as the first two cases. Within
            ' this method, the position and measure in a label change nothing. Only whether the
            ' label contains "w/o RA" matters: it picks CR_XI_ENVELOPE_CM_x_WORA over
            ' CR_XI_ENVELOPE_CM_x.
            Case "(CENTER 1.25'')"
                Using oRPT As New CR_XI_ENVELOPE_CM_x
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

            Case "(CENTER 0.5'')"
                Using oRPT As New CR_XI_ENVELOPE_CM_x
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

            ' Uses the same report class and settings as "Without Return Address".
            Case "(CENTER w/o RA 1.25'')"
                Using oRPT As New CR_XI_ENVELOPE_CM_x_WORA
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

            Case "(CENTER w/o RA 0.5'')"
                Using oRPT As New CR_XI_ENVELOPE_CM_x_WORA
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

            ' Produces the same output as the CENTER labels that lack "w/o RA":
            ' CR_XI_ENVELOPE_CM_x with the shared settings.
            Case "(LEFT 1.25'')"
                Using oRPT As New CR_XI_ENVELOPE_CM_x
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

            Case "(LEFT 0.5'')"
                Using oRPT As New CR_XI_ENVELOPE_CM_x
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

            ' Uses CR_XI_ENVELOPE_CM_x_WORA, like every other label containing "w/o RA".
            Case "(LEFT w/o RA 1.25'')"
                Using oRPT As New CR_XI_ENVELOPE_CM_x_WORA
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

            Case "(LEFT w/o RA 0.5'')"
                Using oRPT As New CR_XI_ENVELOPE_CM_x_WORA
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

            ' The RIGHT labels follow the same pattern, with the report class chosen only by the
            ' presence of "w/o RA".
            Case "(RIGHT 1.25'')"
                Using oRPT As New CR_XI_ENVELOPE_CM_x
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

            Case "(RIGHT 0.5'')"
                Using oRPT As New CR_XI_ENVELOPE_CM_x
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

            Case "(RIGHT w/o RA 1.25'')"
                Using oRPT As New CR_XI_ENVELOPE_CM_x_WORA
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

            ' This is the last label handled. Any other string leaves the Select without printing
            ' anything.
            Case "(RIGHT w/o RA 0.5'')"
                Using oRPT As New CR_XI_ENVELOPE_CM_x_WORA
                    oRPT.SetDataSource(DS_xds_ADDRESS1)
                    oRPT.PrintOptions.PrinterName = parEnvPrinter
                    If parEnvTray <> CrystalDecisions.Shared.PaperSource.Auto Then
                        SetTray(oRPT.PrintOptions.PaperSource, parEnvTray, parEnvPrinter)
                    End If
                    If PortraitEnv = True Then
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                    Else
                        oRPT.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                    End If
                    oRPT.PrintToPrinter(1, True, 0, 0)
                End Using

        End Select

    End Sub

End Class
