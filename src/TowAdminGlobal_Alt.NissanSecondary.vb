' Maps characters four through eight of a vehicle identification number to a model name, writing
' it into the caller's VINModel by reference instead of returning it. GetNissan_Secondary branches
' first on POS4, then on POS5, and for a few POS5 letters it checks POS6, POS7 or POS8 to split
' models that share the first two characters. Every path through the nested branches assigns
' VINModel, and any combination not listed gets "UNKNOWN", so no earlier value in the caller's
' variable survives a call. The method keeps no state and needs no call order. Option Compare Text
' makes the string comparisons below text-based rather than binary.
Option Compare Text

Partial Module TowAdminGlobal_Alt
    ''' <summary>
    ''' Each parameter is one Char. POS6 is read only under POS4 'D' and 'H', POS7 only under 'A'
    ''' and 'B', and POS8 only under 'E' and 'G'. In every other case those arguments are ignored,
    ''' and the caller may pass any placeholder.
    ''' </summary>
    Private Sub GetNissan_Secondary(POS4 As Char, POS5 As Char, POS6 As Char, POS7 As Char, POS8 As Char, ByRef VINModel As String)
        ' Each Case label lists the upper- and lower-case letter. The handled POS4 letters are A
        ' to H, M, P, R, V and Z. A Char that is never set holds Chr(0), matches none of these and
        ' lands in Case Else.
        Select Case POS4
            Case "A"c, "a"c
                If POS5 = "B" Or POS5 = "b" Then
                    ' POS7 settles the shared 'B' code here, and the B branch below maps the same
                    ' digits the other way round. For example, A,B,'2' and B,B,'1' yield the same
                    ' string, while A,B,'1' and B,B,'2' yield the other one. Any digit other than
                    ' 1 or 2 yields "UNKNOWN".
                    If POS7 = "2" Then
                        VINModel = "200SX"
                    ElseIf POS7 = "1" Then
                        VINModel = "SENTRA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "SENTRA"
                ElseIf POS5 = "L" Or POS5 = "l" Then
                    VINModel = "ALTIMA"
                ElseIf POS5 = "R" Or POS5 = "r" Then
                    VINModel = "PATHFINDER"
                ElseIf POS5 = "S" Or POS5 = "s" Then
                    VINModel = "240SX"
                ElseIf POS5 = "Z" Or POS5 = "z" Then
                    VINModel = "350Z"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "B"c, "b"c
                If POS5 = "B" Or POS5 = "b" Then
                    ' This is the reverse of the POS7 mapping under POS4 'A', so swapping the two
                    ' digits here changes the results for every B,B input.
                    If POS7 = "1" Then
                        VINModel = "200SX"
                    ElseIf POS7 = "2" Then
                        VINModel = "SENTRA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "L" Or POS5 = "l" Then
                    VINModel = "ALTIMA"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    VINModel = "SENTRA"
                ElseIf POS5 = "U" Or POS5 = "u" Then
                    ' POS5 'L' and 'U' both give the same string under this POS4, so two codes map
                    ' to one name.
                    VINModel = "ALTIMA"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "C"c, "c"c
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "MAXIMA"
                ElseIf POS5 = "B" Or POS5 = "b" Then
                    VINModel = "SENTRA"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "PULSAR"
                ElseIf POS5 = "S" Or POS5 = "s" Then
                    VINModel = "200SX"
                ElseIf POS5 = "Z" Or POS5 = "z" Then
                    VINModel = "300ZX"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "D"c, "d"c
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "MAXIMA"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "FRONTIER"
                ElseIf POS5 = "L" Or POS5 = "l" Then
                    ' POS6 splits the 'L' code: '0' gives one model and '2' another. For example,
                    ' D,L,'1' gives "UNKNOWN" even though D,L is a known pair.
                    If POS6 = "0" Then
                        VINModel = "ALTIMA"
                    ElseIf POS6 = "2" Then
                        VINModel = "MAXIMA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "QUEST"
                ElseIf POS5 = "R" Or POS5 = "r" Then
                    VINModel = "PATHFINDER"
                ElseIf POS5 = "Z" Or POS5 = "z" Then
                    VINModel = "ALTIMA"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "E"c, "e"c
                If POS5 = "B" Or POS5 = "b" Then
                    ' With POS4 'E' and POS5 'B', POS8 decides the result. 'S' gives one model,
                    ' and the six letters A, B, D, F, H and P all give the same other string.
                    ' Digits and unlisted letters give "UNKNOWN".
                    If POS8 = "S" Or POS8 = "s" Then
                        VINModel = "NX"
                    ElseIf POS8 = "A" Or POS8 = "a" Then
                        VINModel = "SENTRA"
                    ElseIf POS8 = "B" Or POS8 = "b" Then
                        VINModel = "SENTRA"
                    ElseIf POS8 = "D" Or POS8 = "d" Then
                        VINModel = "SENTRA"
                    ElseIf POS8 = "F" Or POS8 = "f" Then
                        VINModel = "SENTRA"
                    ElseIf POS8 = "H" Or POS8 = "h" Then
                        VINModel = "SENTRA"
                    ElseIf POS8 = "P" Or POS8 = "p" Then
                        VINModel = "SENTRA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    ' Under E,D only POS8 'T' or 'Y' is known. E,D,'X' falls through to "UNKNOWN".
                    If POS8 = "T" Or POS8 = "t" Then
                        VINModel = "FRONTIER"
                    ElseIf POS8 = "Y" Or POS8 = "y" Then
                        VINModel = "XTERRA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "J" Or POS5 = "j" Then
                    VINModel = "MAXIMA"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "PULSAR"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "F"c, "f"c
                If POS5 = "U" Or POS5 = "u" Then
                    VINModel = "STANZA"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "G"c, "g"c
                If POS5 = "B" Or POS5 = "b" Then
                    ' POS8 is compared with one-character strings, so a digit and a letter are
                    ' tested the same way. '0' and 'C' give one model, and the six values 5, A, B,
                    ' G, P and S give another. Anything else, such as '1', gives "UNKNOWN".
                    If POS8 = "0" Then
                        VINModel = "NX2000"
                    ElseIf POS8 = "5" Then
                        VINModel = "SENTRA"
                    ElseIf POS8 = "A" Or POS8 = "a" Then
                        VINModel = "SENTRA"
                    ElseIf POS8 = "B" Or POS8 = "b" Then
                        VINModel = "SENTRA"
                    ElseIf POS8 = "C" Or POS8 = "c" Then
                        VINModel = "NX2000"
                    ElseIf POS8 = "G" Or POS8 = "g" Then
                        VINModel = "SENTRA"
                    ElseIf POS8 = "P" Or POS8 = "p" Then
                        VINModel = "SENTRA"
                    ElseIf POS8 = "S" Or POS8 = "s" Then
                        VINModel = "SENTRA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "PULSAR"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "H"c, "h"c
                If POS5 = "D" Or POS5 = "d" Then
                    VINModel = "PATHFINDER"
                ElseIf POS5 = "J" Or POS5 = "j" Then
                    VINModel = "MAXIMA"
                ElseIf POS5 = "M" Or POS5 = "m" Then
                    VINModel = "STANZA"
                ElseIf POS5 = "S" Or POS5 = "s" Then
                    VINModel = "240SX"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "STANZA"
                ElseIf POS5 = "U" Or POS5 = "u" Then
                    VINModel = "MAXIMA"
                ElseIf POS5 = "Z" Or POS5 = "z" Then
                    ' POS6 '0' or '1' splits the 'Z' code into two models. H,Z,'2' gives
                    ' "UNKNOWN".
                    If POS6 = "0" Then
                        VINModel = "280ZX"
                    ElseIf POS6 = "1" Then
                        VINModel = "300ZX"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "M"c, "m"c
                If POS5 = "J" Or POS5 = "j" Then
                    VINModel = "MAXIMA"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "PULSAR"
                ElseIf POS5 = "S" Or POS5 = "s" Then
                    VINModel = "240SX"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "P"c, "p"c
                If POS5 = "B" Or POS5 = "b" Then
                    VINModel = "SENTRA"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "PULSAR"
                ElseIf POS5 = "S" Or POS5 = "s" Then
                    VINModel = "200SX"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "R"c, "r"c
                If POS5 = "Z" Or POS5 = "z" Then
                    VINModel = "300ZX"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "V"c, "v"c
                If POS5 = "S" Or POS5 = "s" Then
                    VINModel = "200SX"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' 'Z' is the last letter handled. It accepts only POS5 'N', whose string is also
            ' returned for D,N.
            Case "Z"c, "z"c
                If POS5 = "N" Or POS5 = "n" Then
                    VINModel = "QUEST"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Any POS4 not listed above ends here, including digits, unlisted letters and Chr(0).
            ' No input makes VINModel keep its prior value.
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub

End Module
