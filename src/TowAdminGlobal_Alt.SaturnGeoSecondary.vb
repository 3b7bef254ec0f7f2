' Turns single VIN characters into a model name for two makes, each through its own Sub that
' writes the result into the ByRef VINModel argument. The Saturn routine branches first on POS4,
' then for some values on POS6, and finally on POS5. The GEO routine decides on POS4 alone. Every
' branch ends in an assignment, so any combination that matches no listed case leaves VINModel as
' "UNKNOWN" rather than keeping the caller's earlier value. Option Compare Text makes the string
' comparisons ignore case, and the code also lists both cases of each letter.
Option Compare Text

Partial Module TowAdminGlobal_Alt

    '2021 - This whole point of this file is to prevent the huge sums of VB.net failing compile issue

    Private Sub GetSaturn_Secondary(POS4 As Char, POS5 As Char, POS6 As Char, POS7 As Char, POS8 As Char, ByRef VINModel As String)
        ' POS4 picks the family; inside each family POS5 picks the model, so a car is known only
        ' when both characters land on a listed pair.
        Select Case POS4
            Case "A", "a"
                ' Ten different POS5 letters all give "ION", so in this branch POS5 only checks
                ' that the character is one of the accepted ones.
                If POS5 = "F" Or POS5 = "f" Then
                    VINModel = "ION"
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "ION"
                ElseIf POS5 = "J" Or POS5 = "j" Then
                    VINModel = "ION"
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "ION"
                ElseIf POS5 = "L" Or POS5 = "l" Then
                    VINModel = "ION"
                ElseIf POS5 = "M" Or POS5 = "m" Then
                    VINModel = "ION"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "ION"
                ElseIf POS5 = "V" Or POS5 = "v" Then
                    VINModel = "ION"
                ElseIf POS5 = "W" Or POS5 = "w" Then
                    VINModel = "ION"
                ElseIf POS5 = "Z" Or POS5 = "z" Then
                    VINModel = "ION"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' POS4 "C" accepts POS5 "S" or "T", while "D" accepts only "T"; both give "BLAZER".
            Case "C", "c"
                If POS5 = "S" Or POS5 = "s" Then
                    VINModel = "BLAZER"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "BLAZER"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "D", "d"
                If POS5 = "T" Or POS5 = "t" Then
                    VINModel = "BLAZER"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' POS5 sets the series here, for example POS4 "J" with POS5 "U" gives "L200".
            Case "J", "j"
                If POS5 = "S" Or POS5 = "s" Then
                    VINModel = "L100"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "L200"
                ElseIf POS5 = "U" Or POS5 = "u" Then
                    VINModel = "L200"
                ElseIf POS5 = "W" Or POS5 = "w" Then
                    VINModel = "L300"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "Z", "z"
                ' For POS4 "Z", POS6 first narrows the group before POS5 is read, so the same POS5
                ' letter can mean different models: "G" gives "SC2" with POS6 "1", "SL1" with POS6
                ' "5", and "SW1" with POS6 "8".
                Select Case POS6
                    Case "1", "2", "3"
                        If POS5 = "E" Or POS5 = "e" Then
                            VINModel = "SC1"
                        ElseIf POS5 = "F" Or POS5 = "f" Then
                            VINModel = "SC1"
                        ElseIf POS5 = "N" Or POS5 = "n" Then
                            VINModel = "SC1"
                        ElseIf POS5 = "P" Or POS5 = "p" Then
                            VINModel = "SC1"
                        ElseIf POS5 = "G" Or POS5 = "g" Then
                            VINModel = "SC2"
                        ElseIf POS5 = "H" Or POS5 = "h" Then
                            VINModel = "SC2"
                        ElseIf POS5 = "R" Or POS5 = "r" Then
                            VINModel = "SC2"
                        ElseIf POS5 = "Y" Or POS5 = "y" Then
                            VINModel = "SC2"
                        Else
                            VINModel = "UNKNOWN"
                        End If
                    ' POS5 "F" gives the plain "SL", with no number after it.
                    Case "5", "6"
                        If POS5 = "F" Or POS5 = "f" Then
                            VINModel = "SL"
                        ElseIf POS5 = "G" Or POS5 = "g" Then
                            VINModel = "SL1"
                        ElseIf POS5 = "H" Or POS5 = "h" Then
                            VINModel = "SL1"
                        ElseIf POS5 = "J" Or POS5 = "j" Then
                            VINModel = "SL2"
                        ElseIf POS5 = "K" Or POS5 = "k" Then
                            VINModel = "SL2"
                        Else
                            VINModel = "UNKNOWN"
                        End If
                    ' POS5 "M" joins "G" and "H" for "SW1", and "N" joins "J" and "K" for "SW2".
                    Case "8", "9"
                        If POS5 = "G" Or POS5 = "g" Then
                            VINModel = "SW1"
                        ElseIf POS5 = "H" Or POS5 = "h" Then
                            VINModel = "SW1"
                        ElseIf POS5 = "M" Or POS5 = "m" Then
                            VINModel = "SW1"
                        ElseIf POS5 = "J" Or POS5 = "j" Then
                            VINModel = "SW2"
                        ElseIf POS5 = "K" Or POS5 = "k" Then
                            VINModel = "SW2"
                        ElseIf POS5 = "N" Or POS5 = "n" Then
                            VINModel = "SW2"
                        Else
                            VINModel = "UNKNOWN"
                        End If
                    ' Any POS6 outside 1–3, 5–6 and 8–9, including "4" and "7", gives "UNKNOWN"
                    ' whatever POS5 is.
                    Case Else
                        VINModel = "UNKNOWN"
                End Select
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub
    ''' <summary>
    ''' Takes the same five characters as the Saturn routine, so a caller can call either one in the
    ''' same way.
    ''' </summary>
    Private Sub GetGEO_Secondary(POS4 As Char, POS5 As Char, POS6 As Char, POS7 As Char, POS8 As Char, ByRef VINModel As String)
        ' Only POS4 is read here. For example "M" gives "METRO" whatever the other characters are.
        Select Case POS4
            Case "B", "b"
                VINModel = "TRACKER"
            Case "M", "m"
                VINModel = "METRO"
            Case "R", "r"
                VINModel = "STORM - SPECTRUM"
            Case "S", "s"
                VINModel = "PRIZM"
            ' Any POS4 not listed above, including digits, gives "UNKNOWN".
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub
End Module
