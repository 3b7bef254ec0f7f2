' Five private routines each turn characters taken from fixed positions of a vehicle
' identification string into a short model label, returned through the ByRef VINModel argument
' rather than as a return value. Each routine branches first on one position, then narrows with
' nested checks on further positions. Every path assigns a result, and "UNKNOWN" is used whenever
' a combination is not in the table. The routines share no state and need no call order. Because
' the module is partial and the routines are Private, only code in this module can call them.
Option Compare Text

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Maps POS4 and then POS5 to a label, and reads POS6 only where one POS5 letter covers several
    ''' models. For example, POS4 "B", POS5 "K" and POS6 "0" yield "M3", POS6 "5" yields "318", and
    ''' any other POS6 yields "UNKNOWN".
    ''' </summary>
    Private Sub GetBMW_Secondary(POS4 As Char, POS5 As Char, POS6 As Char, POS7 As Char, POS8 As Char, ByRef VINModel As String)

        Select Case POS4
            ' Several POS5 letters share one label here: A, B and D all give "325". A new letter
            ' therefore needs its own branch rather than a change to an existing one.
            Case "A", "a"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "325"
                ElseIf POS5 = "B" Or POS5 = "b" Then
                    VINModel = "325"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "325"
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "320"
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "318"
                ElseIf POS5 = "V" Or POS5 = "v" Then
                    VINModel = "330"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "B", "b"
                If POS5 = "B" Or POS5 = "b" Then
                    VINModel = "320"
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    VINModel = "318"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    ' POS6 is compared only against the digits shown, so a letter in POS6 falls
                    ' through to "UNKNOWN" just as an unlisted digit does.
                    If POS6 = "3" Then
                        VINModel = "325"
                    ElseIf POS6 = "9" Then
                        VINModel = "M3"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "M7"
                ElseIf POS5 = "H" Or POS5 = "h" Then
                    VINModel = "318"
                ElseIf POS5 = "J" Or POS5 = "j" Then
                    VINModel = "323"
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    If POS6 = "0" Then
                        VINModel = "M3"
                    ElseIf POS6 = "5" Then
                        VINModel = "318"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "M" Or POS5 = "m" Then
                    VINModel = "328"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "325"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Two POS5 letters, D and J, need POS6. Under D, "3" gives "328" and "0" gives "M3".
            ' Under J, "3" gives "Z3" and "9" gives "328". The same POS6 digit can therefore mean
            ' different models under different POS5 letters.
            Case "C", "c"
                If POS5 = "B" Or POS5 = "b" Then
                    VINModel = "525"
                ElseIf POS5 = "C" Or POS5 = "c" Then
                    VINModel = "318"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    If POS6 = "3" Then
                        VINModel = "328"
                    ElseIf POS6 = "0" Then
                        VINModel = "M3"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "H" Or POS5 = "h" Then
                    VINModel = "Z3"
                ElseIf POS5 = "J" Or POS5 = "j" Then
                    If POS6 = "3" Then
                        VINModel = "Z3"
                    ElseIf POS6 = "9" Then
                        VINModel = "328"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "D", "d"
                If POS5 = "B" Or POS5 = "b" Then
                    VINModel = "533"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "528"
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "528"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "540"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "525"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "E", "e"
                If POS5 = "V" Or POS5 = "v" Then
                    VINModel = "325"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "325"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "F", "f"
                If POS5 = "F" Or POS5 = "f" Then
                    VINModel = "733"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    VINModel = "325"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "G", "g"
                If POS5 = "J" Or POS5 = "j" Then
                    VINModel = "740"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "H", "h"
                If POS5 = "D" Or POS5 = "d" Then
                    VINModel = "525"
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    If POS6 = "2" Then
                        VINModel = ""
                    ElseIf POS6 = "6" Then
                        VINModel = ""
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "N", "n"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "525"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Any POS4 not listed above, including digits and punctuation, ends here with
            ' "UNKNOWN", so every call overwrites the ByRef argument.
            Case Else
                VINModel = "UNKNOWN"
        End Select

    End Sub

    ''' <summary>
    ''' POS4 picks the group and POS5 narrows it, but some groups skip POS6 and look further along.
    ''' Under POS4 "E" the model comes from POS8. Under POS4 "H" with POS5 "Y" it comes from POS7,
    ''' where "5" gives "XJ6" and "7" gives "SOVEREIGN".
    ''' </summary>
    Private Sub GetJaguar_Secondary(POS4 As Char, POS5 As Char, POS6 As Char, POS7 As Char, POS8 As Char, ByRef VINModel As String)

        Select Case POS4
            Case "A", "a"
                If POS5 = "Y" Or POS5 = "y" Then
                    VINModel = "XJ6"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "E", "e"
                If POS5 = "A" Or POS5 = "a" Then
                    ' POS5 must be "A" before POS8 is inspected. For example, POS4 "E", POS5 "A"
                    ' and POS8 "U" give "S4D", while POS5 "B" gives "UNKNOWN" whatever POS8 holds.
                    If POS8 = "C" Or POS8 = "c" Then
                        VINModel = "BTM"
                    ElseIf POS8 = "U" Or POS8 = "u" Then
                        VINModel = "S4D"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "H", "h"
                If POS5 = "D" Or POS5 = "d" Then
                    VINModel = "XJ8"
                ElseIf POS5 = "Y" Or POS5 = "y" Then
                    If POS7 = "5" Then
                        VINModel = "XJ6"
                    ElseIf POS7 = "7" Then
                        VINModel = "SOVEREIGN"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "K", "k"
                If POS5 = "Y" Or POS5 = "y" Then
                    VINModel = "VDP"
                ElseIf POS5 = "X" Or POS5 = "x" Then
                    VINModel = "XJ6"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "M", "m"
                If POS5 = "X" Or POS5 = "x" Then
                    VINModel = "XJ12"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case Else
                VINModel = "UNKNOWN"
        End Select

    End Sub

    ''' <summary>
    ''' Branches on POS4, then usually on POS5, with POS8 and POS6 used in the deepest branches. The
    ''' same label can come from different paths: "320" is reached from POS4 "A", "E", "L" and "R",
    ''' so a caller cannot tell the input from the result.
    ''' </summary>
    Private Sub GetMercedes_Secondary(POS4 As Char, POS5 As Char, POS6 As Char, POS7 As Char, POS8 As Char, ByRef VINModel As String)

        Select Case POS4
            Case "A", "a"
                If POS5 = "B" Or POS5 = "b" Then
                    ' This branch nests three deep because POS8 "A" still needs POS6. POS4 "A",
                    ' POS5 "B", POS8 "A" and POS6 "3" give "300", whereas POS8 "E" gives "320"
                    ' without looking at POS6.
                    If POS8 = "A" Or POS8 = "a" Then
                        If POS6 = "2" Then
                            VINModel = "240"
                        ElseIf POS6 = "3" Then
                            VINModel = "300"
                        Else
                            VINModel = "UNKNOWN"
                        End If
                    ElseIf POS8 = "E" Or POS8 = "e" Then
                        VINModel = "320"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "B", "b"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "560"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "C", "c"
                If POS5 = "A" Or POS5 = "a" Then
                    If POS8 = "A" Or POS8 = "a" Then
                        VINModel = "380"
                    ElseIf POS8 = "D" Or POS8 = "d" Then
                        VINModel = "500"
                    ElseIf POS8 = "E" Or POS8 = "e" Then
                        VINModel = "560"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "D", "d"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "190"
                ElseIf POS5 = "B" Or POS5 = "b" Then
                    VINModel = "190"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "E", "e"
                ' Unlike the other POS4 groups, this one never checks POS5. Any POS5 with POS8 "D"
                ' yields "300", and any POS5 with POS8 "E" yields "320".
                If POS8 = "D" Or POS8 = "d" Then
                    VINModel = "300"
                ElseIf POS8 = "E" Or POS8 = "e" Then
                    VINModel = "320"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "G", "g"
                If POS5 = "A" Or POS5 = "a" Then
                    If POS6 = "3" Then
                        VINModel = "300"
                    ElseIf POS6 = "5" Then
                        VINModel = "500"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "H", "h"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "230"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "J", "j"
                If POS5 = "F" Or POS5 = "f" Then
                    VINModel = "430"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "L", "l"
                If POS5 = "J" Or POS5 = "j" Then
                    VINModel = "320"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "N", "n"
                If POS5 = "G" Or POS5 = "g" Then
                    VINModel = "600"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "R", "r"
                If POS5 = "F" Or POS5 = "f" Then
                    VINModel = "320"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "230"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "S", "s"
                If POS5 = "K" Or POS5 = "k" Then
                    VINModel = "500"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case Else
                VINModel = "UNKNOWN"
        End Select

    End Sub

    ''' <summary>
    ''' Reverses the usual order by switching on POS5 first. Only POS5 "A" can produce a model, and
    ''' POS4 then chooses "505" for "B" or "405" for "D".
    ''' </summary>
    Private Sub GetPeugot_Secondary(POS4 As Char, POS5 As Char, POS6 As Char, POS7 As Char, POS8 As Char, ByRef VINModel As String)

        ' Any POS5 other than "A" returns "UNKNOWN" before POS4 is read, so POS4 "B" with POS5 "C"
        ' is unknown.
        Select Case POS5
            Case "A", "a"
                If POS4 = "B" Or POS4 = "b" Then
                    VINModel = "505"
                ElseIf POS4 = "D" Or POS4 = "d" Then
                    VINModel = "405"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case Else
                VINModel = "UNKNOWN"
        End Select

    End Sub

    ''' <summary>
    ''' Decides from the last two positions only, and POS7 must be the digit "9". POS8 "8" then
    ''' gives "BOXSTER" and POS8 "9" gives "911". All tests here are on digits, so no lowercase
    ''' variants are listed.
    ''' </summary>
    Private Sub GetPorsche_Secondary(POS4 As Char, POS5 As Char, POS6 As Char, POS7 As Char, POS8 As Char, ByRef VINModel As String)

        Select Case POS7
            Case "9"
                If POS8 = "8" Then
                    VINModel = "BOXSTER"
                ElseIf POS8 = "9" Then
                    VINModel = "911"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Any other POS7, such as "8", yields "UNKNOWN" without POS8 being examined.
            Case Else
                VINModel = "UNKNOWN"
        End Select

    End Sub

End Module
