' Maps single VIN characters to a model name for two makes and writes the result into a string the
' caller supplies. Each routine first narrows by one character (POS4 for the first make, POS7 for
' the second), then by POS5. In some branches it narrows further by POS7, POS4 or the model year.
' Every path assigns VINModel, so any combination not listed sets it to "UNKNOWN" and never leaves
' the caller's earlier value in place. Option Compare Text makes the Char-to-String equality tests
' in this file ignore case.
Option Compare Text

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Decodes a Subaru model from POS4 as the line indicator, then POS5, and sometimes POS7. The
    ''' year only matters for the 2.2 Boxer sedans whose POS7 is "2".
    ''' </summary>
    Private Sub GetSubaru_Secondary(ByVal POS4 As Char, POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByVal Year As String, ByRef VINModel As String)
        ' CInt throws when Year is empty or not numeric, and this runs before any branch, so
        ' callers must pass a numeric year even for codes that never read vinYear.
        Dim vinYear As Integer = CInt(Year)

        Select Case POS4
            ' Inside the sedan group, several POS5 codes send the same POS7 digits to DL or GL on
            ' their own, so changing one POS5 branch leaves the others as they are.
            Case "A"c, "a"c 'VIN Indicator - 4 Door Sedan
                If POS5 = "B" Or POS5 = "b" Then '2.5 Diamond
                    If POS7 = "2" Then
                        VINModel = "DL"
                    ElseIf POS7 = "3" Then
                        VINModel = "GL"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "C" Or POS5 = "c" Then '2.2 Boxer
                    If POS7 = "2" Then
                        ' Example: POS5 "C", POS7 "2" and Year "1988" give DL, while Year "1989"
                        ' gives LOYALE.
                        If vinYear <= 1988 Then
                            VINModel = "DL"
                        ElseIf vinYear > 1988 Then
                            VINModel = "LOYALE"
                        Else
                            VINModel = "UNKNOWN"
                        End If
                    ElseIf POS7 = "3" Then
                        VINModel = "GL"
                    ElseIf POS7 = "4" Then
                        VINModel = "GL"
                    ElseIf POS7 = "5" Then
                        VINModel = "GL"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "GL" '2.5 Horizontal Opposide
                ElseIf POS5 = "G" Or POS5 = "g" Then '2.5 Diamond
                    If POS7 = "1" Then
                        VINModel = "LOYALE"
                    ElseIf POS7 = "2" Then
                        VINModel = "DL"
                    ElseIf POS7 = "3" Then
                        VINModel = "GL"
                    ElseIf POS7 = "6" Then
                        VINModel = "GL"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "GL" '1.8 Diamond
                ElseIf POS5 = "M" Or POS5 = "m" Then '2.5 Diamond
                    If POS7 = "2" Then
                        VINModel = "DL"
                    ElseIf POS7 = "3" Then
                        VINModel = "GL"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "N" Or POS5 = "n" Then '2.2 Boxer
                    If POS7 = "2" Then
                        ' The cutoff here is one year later than in the POS5 "C" branch: Year
                        ' "1989" still gives DL, and "1990" gives LOYALE.
                        If vinYear <= 1989 Then
                            VINModel = "DL"
                        ElseIf vinYear > 1989 Then
                            VINModel = "LOYALE"
                        Else
                            VINModel = "UNKNOWN"
                        End If
                    ElseIf POS7 = "3" Then
                        VINModel = "GL"
                    ElseIf POS7 = "4" Then
                        VINModel = "GL"
                    ElseIf POS7 = "5" Then
                        VINModel = "GL"
                    ElseIf POS7 = "7" Then
                        VINModel = "LOYALE"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "BRAT" '2.0 Inline Boxer
                ElseIf POS5 = "W" Or POS5 = "w" Then
                    VINModel = "GL" '2.6 Inline Boxer
                ElseIf POS5 = "X" Or POS5 = "x" Then
                    VINModel = "XT" '2.7 Inline Boxer
                Else
                    VINModel = "UNKNOWN"
                End If

            ' In this line only POS5 decides the model; neither POS7 nor the year is read.
            Case "B"c, "b"c 'VIN Indicator - Legacy
                If POS5 = "C" Or POS5 = "c" Then
                    VINModel = "LEGACY" '2.0 or 2.2 Inline B
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "LEGACY" '2.5 Horizontal Opposide
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "LEGACY OUTBACK" '3.0 Inline Boxer
                ElseIf POS5 = "H" Or POS5 = "h" Then
                    VINModel = "LEGACY OUTBACK" '2.2 Inline 4
                ElseIf POS5 = "J" Or POS5 = "j" Then
                    VINModel = "LEGACY" '2.5 Horizontal Opposide
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "LEGACY" '2.5 Horizontal Opposide
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    VINModel = "OUTBACK" '2.5 Horizontal Opposide
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "G"c, "g"c 'VIN Indicator - Impreza or WRX
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "GL" '0.8L Sambar DOHC Turbo
                ElseIf POS5 = "C" Or POS5 = "c" Then
                    VINModel = "IMPREZA" '1.8L Sphere
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "IMPREZA" '1.8L Legacy
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    ' "F" is the only POS5 code in this group that is split by POS7, and a "8"
                    ' there gives OUTBACK instead of IMPREZA.
                    If POS7 = "3" Then
                        VINModel = "IMPREZA" '1.6
                    ElseIf POS7 = "8" Then
                        VINModel = "OUTBACK" '2.2 Legacy
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "IMPREZA" '1.6/1.8L
                ElseIf POS5 = "M" Or POS5 = "m" Then
                    VINModel = "IMPREZA" '2.0L
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "K"c, "k"c 'VIN Indicator - Justy
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "JUSTY" '1.2L 4WD
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "JUSTY" '1.2L 4WD
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Both accepted POS5 codes give the same model, so any other POS5 character is
            ' reported as UNKNOWN.
            Case "S"c, "s"c 'VIN Indicator - Forester (All 2.5 M/T)
                If POS5 = "F" Or POS5 = "f" Then
                    VINModel = "FORESTER"
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "FORESTER"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Any POS4 outside the five indicators handled above ends here, whatever the other
            ' characters are.
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub

    ''' <summary>
    ''' Decodes an Audi model by branching first on POS7 as the cylinder group, then on POS5, and
    ''' for a few POS5 codes on POS4. No year is taken, so the same characters always give the same
    ''' model.
    ''' </summary>
    Private Sub GetAudi_Secondary(ByVal POS4 As Char, POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)
        Select Case POS7
            Case "4"c '4-CYL
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "A6"
                ElseIf POS5 = "B" Or POS5 = "b" Then 'Multiport Fuel Injection (Gasoline) Electronic
                    VINModel = "5000"
                ElseIf POS5 = "C" Or POS5 = "c" Then
                    ' Example: POS7 "4", POS5 "C" and POS4 "B" give "100", and the same with POS4
                    ' "H" gives "5000".
                    If POS4 = "B" Or POS4 = "b" Then  'Turbo charged F.I.-Electr.
                        VINModel = "100"
                    ElseIf POS4 = "H" Or POS4 = "h" Then 'Gasoline
                        VINModel = "5000"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    VINModel = "5000" 'Form 12690100
                ElseIf POS5 = "H" Or POS5 = "h" Then
                    If POS4 = "E" Or POS4 = "e" Then
                        VINModel = "A6" '2.3 Turbo Sport
                    ElseIf POS4 = "G" Or POS4 = "g" Then
                        VINModel = "5000"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "J" Or POS5 = "j" Then
                    VINModel = "QUATTRO"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "A6"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "8"c '6-CYL
                ' The same POS5 letter means different models in each cylinder group: "A" gives A6
                ' under "4", but here gives A4 or 4000 depending on POS4.
                If POS5 = "A" Or POS5 = "a" Then
                    If POS4 = "E" Or POS4 = "e" Then
                        VINModel = "A4"
                    ElseIf POS4 = "F" Or POS4 = "f" Then
                        VINModel = "4000"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "B" Or POS5 = "b" Then
                    VINModel = "4000"
                ElseIf POS5 = "C" Or POS5 = "c" Then
                    VINModel = "A4" 'note spoiler
                ElseIf POS5 = "H" Or POS5 = "h" Then
                    VINModel = "A4" '2.8 liter
                ElseIf POS5 = "L" Or POS5 = "l" Then
                    VINModel = "CABRIO"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' A POS7 other than "4" or "8" is not decoded for this make.
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub

End Module
