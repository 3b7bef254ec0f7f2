' Maps characters from a vehicle identification code to a model name for two makes, with one
' routine per make that returns its answer through the ByRef VINModel argument. Each routine
' branches first on POS4 and then on POS5, and the Mazda routine also reads POS6 for two of its
' pairs; no other position affects the result. Every path assigns VINModel, so the value the
' caller passed in is always replaced, with "UNKNOWN" when no pair matches. Option Compare Text
' makes these string comparisons ignore letter case.
Option Compare Text

Partial Module TowAdminGlobal_Alt


    ''' <summary>
    ''' Lexus lookup: POS4 picks a group and POS5 picks the model within it. For example, POS4 "B"
    ''' with POS5 "T" gives "GX470", while "B" with "X" falls through to "UNKNOWN".
    ''' </summary>
    Private Sub GetLexus_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)

        ' Under Option Compare Text, a lowercase POS4 such as "b" reaches the same Case as "B", so
        ' the fourth character is matched in either case, just as the explicit pairs below do for
        ' POS5.
        Select Case POS4
            Case "B"
                If POS5 = "D" Or POS5 = "d" Then
                    VINModel = "GS300"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "ES300"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "GX470"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "C"
                If POS5 = "D" Or POS5 = "d" Then
                    VINModel = "SC300"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "F"
                If POS5 = "N" Or POS5 = "n" Then
                    VINModel = "SC430"
                Else
                    VINModel = "UNKNOWN"
                End If


            Case "G"
                If POS5 = "K" Or POS5 = "k" Then
                    ' Several pairs give the same name: "BF", "GK" and "VK" all give "ES300", and
                    ' "CD" and "JZ" both give "SC300".
                    VINModel = "ES300"
                Else
                    VINModel = "UNKNOWN"
                End If


            Case "H"
                ' Here POS5 is tested against the digit zero rather than a letter, so "H0" gives
                ' "LX470".
                If POS5 = "0" Then
                    VINModel = "LX470"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "RX300"
                ElseIf POS5 = "J" Or POS5 = "j" Then
                    VINModel = "LS450"
                Else
                    VINModel = "UNKNOWN"
                End If


            Case "J"
                If POS5 = "Z" Or POS5 = "z" Then
                    VINModel = "SC300"
                Else
                    VINModel = "UNKNOWN"
                End If


            Case "U"
                If POS5 = "F" Or POS5 = "f" Then
                    VINModel = "LS400"
                Else
                    VINModel = "UNKNOWN"
                End If


            Case "V"
                If POS5 = "K" Or POS5 = "k" Then
                    VINModel = "ES300"
                ElseIf POS5 = "V" Or POS5 = "v" Then
                    VINModel = "ES250"
                Else
                    VINModel = "UNKNOWN"
                End If


            ' Any POS4 outside B, C, F, G, H, J, U and V ends here, including digits.
            Case Else
                VINModel = "UNKNOWN"
        End Select

    End Sub


    ''' <summary>
    ''' Mazda lookup uses the same POS4-then-POS5 scheme, but the "GD" and "GE" pairs need a third
    ''' character, POS6, to settle the name.
    ''' </summary>
    Private Sub GetMazda_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)

        Select Case POS4

            Case "B"
                ' Many POS5 letters in the B group share a name: A, B, C, E, G and J give
                ' "PROTÉGÉ", D gives "GLC", F and W give "323", and K gives "3".
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "PROTÉGÉ"
                ElseIf POS5 = "B" Or POS5 = "b" Then
                    VINModel = "PROTÉGÉ"
                ElseIf POS5 = "C" Or POS5 = "c" Then
                    VINModel = "PROTÉGÉ"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "GLC"
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    VINModel = "PROTÉGÉ"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "323"
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "PROTÉGÉ"
                ElseIf POS5 = "J" Or POS5 = "j" Then
                    VINModel = "PROTÉGÉ"
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "3"
                ElseIf POS5 = "W" Or POS5 = "w" Then
                    VINModel = "323"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "C"
                If POS5 = "U" Or POS5 = "u" Then
                    VINModel = "NAVAJO"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "E"
                If POS5 = "C" Or POS5 = "c" Then
                    VINModel = "RX7"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "F"
                If POS5 = "B" Or POS5 = "b" Then
                    VINModel = "RX7"
                ElseIf POS5 = "C" Or POS5 = "c" Then
                    VINModel = "RX7"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "G"
                If POS5 = "B" Or POS5 = "b" Then
                    VINModel = "626"
                ElseIf POS5 = "C" Or POS5 = "c" Then
                    VINModel = "626"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    ' For "GD" the name depends on POS6: "2" gives "626", "3" gives "MX6", and any
                    ' other character gives "UNKNOWN", even though the POS4/POS5 pair itself was
                    ' recognised.
                    If POS6 = "2" Then
                        VINModel = "626"
                    ElseIf POS6 = "3" Then
                        VINModel = "MX6"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    ' Same POS6 split as the "GD" branch, so "G", "E", "3" gives "MX6" and "G",
                    ' "E", "5" gives "UNKNOWN".
                    If POS6 = "2" Then
                        VINModel = "626"
                    ElseIf POS6 = "3" Then
                        VINModel = "MX6"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "626"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "H"
                If POS5 = "C" Or POS5 = "c" Then
                    VINModel = "626"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "929"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "L"
                If POS5 = "V" Or POS5 = "v" Then
                    VINModel = "MPV"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "N"
                ' Both "NA" and "NB" give "MIATA".
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "MIATA"
                ElseIf POS5 = "B" Or POS5 = "b" Then
                    VINModel = "MIATA"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "T"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "MILLENIA"

                Else
                    VINModel = "UNKNOWN"
                End If

            ' Any other POS4 character gives "UNKNOWN", so the caller sees the same value for an
            ' unrecognised group as for an unrecognised POS5 within a known group.
            Case Else
                VINModel = "UNKNOWN"

        End Select

    End Sub

End Module
