' Turns two code characters, POS4 and POS5, into an uppercase model-name string, using three
' private lookup routines that are each a fixed table. Each routine branches first on POS4 with
' Select Case and then on POS5 with an If/ElseIf chain, and writes the result into the ByRef
' VINModel argument. Every path through every routine assigns VINModel, so any value the caller
' passed in is always overwritten. A pair missing from the table yields "UNKNOWN". The routines
' keep no state and need no call order. Option Compare Text makes the string comparisons in this
' file case-insensitive, so both the uppercase and lowercase tests match either case.
Option Compare Text

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Looks up a model name in the GetCadillac_Secondary table. For example, POS4 "k" with POS5
    ''' "Y" enters the K branch and matches its fifth test, giving "SEVILLE - STS". POS4 "K" with
    ''' POS5 "Q" passes every test in that branch, reaches its Else and gives "UNKNOWN". Being
    ''' Private in a module, it can be called only from code inside TowAdminGlobal_Alt, including
    ''' its other partial files.
    ''' </summary>
    Private Sub GetCadillac_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)

        Select Case POS4

            ' A POS5 code only has meaning within the POS4 branch it sits in: "G" gives "SIXTY"
            ' under C but "CTS" under D.
            Case "A", "a"
                If POS5 = "D" Or POS5 = "d" Then
                    VINModel = "DEVILLE"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "C", "c"
                If POS5 = "B" Or POS5 = "b" Then
                    VINModel = "FLEETWOOD"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "DEVILLE"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "DEVILLE"
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "SIXTY"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Four POS5 codes (G, M, R and U) all lead to "CTS". The chain stops at the first test
            ' that matches, so a new code must be added as another ElseIf before the Else.
            Case "D", "d"
                If POS5 = "W" Or POS5 = "w" Then
                    VINModel = "BROUGHAM"
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "CTS"
                ElseIf POS5 = "M" Or POS5 = "m" Then
                    VINModel = "CTS"
                ElseIf POS5 = "R" Or POS5 = "r" Then
                    VINModel = "CTS"
                ElseIf POS5 = "U" Or POS5 = "u" Then
                    VINModel = "CTS"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "E", "e"
                If POS5 = "L" Or POS5 = "l" Then
                    VINModel = "ELDORADO"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Three POS5 codes give "DEVILLE" here, and S and Y separate the two "SEVILLE"
            ' variants, whose text includes the " - " separator.
            Case "K", "k"
                If POS5 = "D" Or POS5 = "d" Then
                    VINModel = "DEVILLE"
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    VINModel = "DEVILLE"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "DEVILLE"
                ElseIf POS5 = "S" Or POS5 = "s" Then
                    VINModel = "SEVILLE - SLS"
                ElseIf POS5 = "Y" Or POS5 = "y" Then
                    VINModel = "SEVILLE - STS"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "V", "v"
                If POS5 = "R" Or POS5 = "r" Then
                    VINModel = "ALLANTE"
                ElseIf POS5 = "S" Or POS5 = "s" Then
                    VINModel = "ALLANTE"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "Y", "y"
                If POS5 = "V" Or POS5 = "v" Then
                    VINModel = "XLR"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Reached for any POS4 other than A, C, D, E, K, V or Y, including digits and spaces.
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub

    ''' <summary>
    ''' Looks up a model name in the GetChevy_Secondary table, the largest of the three. For
    ''' example, POS4 "W" with POS5 "x" enters the W branch and matches its sixth test, giving
    ''' "MONTE CARLO SS". POS4 "E" with POS5 "C" gives "SILVERADO".
    ''' </summary>
    Private Sub GetChevy_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)

        Select Case POS4

            Case "A", "a"
                If POS5 = "N" Or POS5 = "n" Then
                    VINModel = "CAPRICE"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    VINModel = "CAMARO"
                ElseIf POS5 = "S" Or POS5 = "s" Then
                    VINModel = "CAMARO"
                ElseIf POS5 = "W" Or POS5 = "w" Then
                    VINModel = "CELEBRITY"
                ElseIf POS5 = "X" Or POS5 = "x" Then
                    VINModel = "CITATION"
                ElseIf POS5 = "Z" Or POS5 = "z" Then
                    VINModel = "MONTE CARLO"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "B", "b"
                If POS5 = "L" Or POS5 = "l" Then
                    VINModel = "CAPRICE"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "CAPRICE"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' The same POS5 letter can mean different things in different branches: "T" gives
            ' "BLAZER" here and under D, but "CORSICA" under L and "SPECTRUM - STORM" under R.
            Case "C", "c"
                If POS5 = "S" Or POS5 = "s" Then
                    VINModel = "S-10"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "BLAZER"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "D", "d"
                If POS5 = "M" Or POS5 = "m" Then
                    VINModel = "ASTRO"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "BLAZER"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "E", "e"
                If POS5 = "C" Or POS5 = "c" Then
                    VINModel = "SILVERADO"
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "TAHOE"
                ElseIf POS5 = "V" Or POS5 = "v" Then
                    VINModel = "SUBURBAN"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "F", "f"
                If POS5 = "K" Or POS5 = "k" Then
                    VINModel = "SUBURBAN"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    VINModel = "CAMARO"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "G", "g"
                If POS5 = "Z" Or POS5 = "z" Then
                    VINModel = "MONTE CARLO"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "J", "j"
                If POS5 = "C" Or POS5 = "c" Then
                    VINModel = "CAVALIER"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "CAVALIER"
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    VINModel = "CAVALIER"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "CAVALIER"
                ElseIf POS5 = "H" Or POS5 = "h" Then
                    VINModel = "CAVALIER"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "L", "l"
                If POS5 = "D" Or POS5 = "d" Then
                    VINModel = "CORSICA"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "CORSICA"
                ElseIf POS5 = "V" Or POS5 = "v" Then
                    VINModel = "BERETTA"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "M", "m"
                If POS5 = "R" Or POS5 = "r" Then
                    VINModel = "METRO - SPRINT"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' "MALIBU" is reached through two codes, "5" and D, while E gives the separate "MALIBU
            ' LS" string.
            Case "N", "n"
                ' "5" is a digit, so it has no lowercase partner and a single comparison covers
                ' it.
                If POS5 = "5" Then
                    VINModel = "MALIBU"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "MALIBU"
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    VINModel = "MALIBU LS"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "R", "r"
                If POS5 = "F" Or POS5 = "f" Then
                    VINModel = "SPECTRUM - STORM"
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "SPECTRUM - STORM"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "SPECTRUM - STORM"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "S", "s"
                If POS5 = "K" Or POS5 = "k" Then
                    VINModel = "NOVA"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Six POS5 codes lead to four distinct strings. F and H separate "IMPALA" from "IMPALA
            ' LS", and W and X separate the two "MONTE CARLO" variants.
            Case "W", "w"
                If POS5 = "F" Or POS5 = "f" Then
                    VINModel = "IMPALA"
                ElseIf POS5 = "H" Or POS5 = "h" Then
                    VINModel = "IMPALA LS"
                ElseIf POS5 = "L" Or POS5 = "l" Then
                    VINModel = "LUMINA"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "LUMINA"
                ElseIf POS5 = "W" Or POS5 = "w" Then
                    VINModel = "MONTE CARLO LS"
                ElseIf POS5 = "X" Or POS5 = "x" Then
                    VINModel = "MONTE CARLO SS"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Here POS5 must repeat the POS4 letter, Y or y, to give "CORVETTE".
            Case "Y", "y"
                If POS5 = "Y" Or POS5 = "y" Then
                    VINModel = "CORVETTE"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Reached for any POS4 not handled above, such as H, K or a digit.
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub

    ''' <summary>
    ''' Looks up a model name in the GetGMC_Secondary table, which recognizes only two pairs: C with
    ''' T gives "JIMMY", and E with K gives "YUKON". In GetChevy_Secondary the same two pairs give
    ''' "BLAZER" and "TAHOE", so the result depends on which routine the caller chooses.
    ''' </summary>
    Private Sub GetGMC_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)

        Select Case POS4

            Case "C", "c"
                If POS5 = "T" Or POS5 = "t" Then
                    VINModel = "JIMMY"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "E", "e"
                If POS5 = "K" Or POS5 = "k" Then
                    VINModel = "YUKON"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Reached for any POS4 other than C or E, and any other code falls through here to
            ' "UNKNOWN".
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub

End Module
