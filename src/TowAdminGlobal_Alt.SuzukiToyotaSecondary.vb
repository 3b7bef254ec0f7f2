' Maps single characters taken from a vehicle identification number to a model name for two makes,
' writing the result into the caller's ByRef VINModel string. Each routine is a pure lookup that
' reads only its Char arguments and keeps no shared state, so the two can be called in any order.
' One character picks a branch and further characters narrow it. Every path ends in an assignment,
' so the caller always receives either a model name or "UNKNOWN". Option Compare Text makes the
' Select Case and = comparisons against these string literals case-insensitive, so each paired
' upper- and lower-case letter matches the same input.
Option Compare Text

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Suzuki lookup: POS4 chooses the branch, POS5 refines it, and POS6 is read only when POS4 is
    ''' T and POS5 is D. VINModel is overwritten on every call, so any value the caller passed in is
    ''' discarded.
    ''' </summary>
    Private Sub GetSuzuki_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)

        ' Only a POS4 of A settles the model by itself. Every other listed letter needs a matching
        ' POS5, and a POS5 outside its listed set yields UNKNOWN rather than falling through to
        ' another case.
        Select Case POS4
            Case "A", "a"
                VINModel = "SWIFT"
            Case "G", "g"
                If POS5 = "B" Or POS5 = "b" Then
                    VINModel = "ESTEEM"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "GSXR600"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "GSX"
                ElseIf POS5 = "W" Or POS5 = "w" Then
                    VINModel = "GSX130"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "J", "j"
                If POS5 = "C" Or POS5 = "c" Then
                    VINModel = "SAMURAI"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "R", "r"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "AERIO"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "T", "t"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "SIDEKICK"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    ' The digit decides between two models. For example, T, D, 6 gives VITARA; T,
                    ' D, 0 or T, D, 2 gives SIDEKICK; and T, D, 4 gives UNKNOWN. Digits have no
                    ' case, so single literals suffice here.
                    If POS6 = "0" Then
                        VINModel = "SIDEKICK"
                    ElseIf POS6 = "2" Then
                        VINModel = "SIDEKICK"
                    ElseIf POS6 = "6" Then
                        VINModel = "VITARA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    VINModel = "VITARA"
                ElseIf POS5 = "X" Or POS5 = "x" Then
                    VINModel = "XL7"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' SWIFT is reachable by two routes: POS4 A alone, or POS4 V with POS5 J.
            Case "V", "v"
                If POS5 = "J" Or POS5 = "j" Then
                    VINModel = "SWIFT"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Any POS4 not listed above, including every digit, ends here.
            Case Else
                VINModel = "UNKNOWN"
        End Select

    End Sub

    ''' <summary>
    ''' Toyota lookup keyed on POS8 rather than POS4, with POS5 and in a few branches POS4 refining
    ''' it. As in the Suzuki routine, every branch assigns VINModel.
    ''' </summary>
    Private Sub GetToyota_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)

        Select Case POS8
            ' The digits 1, 3 and 4 and the letters A, N, P, S, T and U settle the model from POS8
            ' alone, whatever POS4 and POS5 hold.
            Case "1"
                VINModel = "TUNDRA"
            Case "3"
                VINModel = "ECHO"
            Case "4"
                VINModel = "SCION"
            Case "A", "a"
                VINModel = "COROLLA"
            Case "B", "b"
                If POS5 = "E" Or POS5 = "e" Then
                    VINModel = "COROLLA"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "AVALON"
                ElseIf POS5 = "L" Or POS5 = "l" Then
                    VINModel = "TERCEL"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "C", "c"
                ' With POS5 A the result depends on POS4. C, A, R gives CELICA and C, A, Z gives
                ' SIENNA. C, A with any other POS4 gives UNKNOWN even though POS5 matched.
                If POS5 = "A" Or POS5 = "a" Then
                    If POS4 = "R" Or POS4 = "r" Then
                        VINModel = "CELICA"
                    ElseIf POS4 = "Z" Or POS4 = "z" Then
                        VINModel = "SIENNA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    VINModel = "COROLLA"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "CELICA"
                ElseIf POS5 = "W" Or POS5 = "w" Then
                    VINModel = "MR2 SPYDER"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "D", "d"
                If POS5 = "E" Or POS5 = "e" Then
                    VINModel = "COROLLA"
                ElseIf POS5 = "L" Or POS5 = "l" Then
                    VINModel = "TERCEL"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "4RUNNER"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "E", "e"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "COROLLA"
                ElseIf POS5 = "B" Or POS5 = "b" Then
                    VINModel = "COROLLA"
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    VINModel = "COROLLA"
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "CAMRY"
                ElseIf POS5 = "R" Or POS5 = "r" Then
                    ' Same three-level pattern: POS8 E, POS5 R with POS4 B is COROLLA, while POS4
                    ' K is MATRIX.
                    If POS4 = "B" Or POS4 = "b" Then
                        VINModel = "COROLLA"
                    ElseIf POS4 = "K" Or POS4 = "k" Then
                        VINModel = "MATRIX"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "V" Or POS5 = "v" Then
                    VINModel = "CAMRY"
                ElseIf POS5 = "X" Or POS5 = "x" Then
                    VINModel = "CRESSIDA"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "F", "f"
                If POS5 = "L" Or POS5 = "l" Then
                    ' The result is a single combined label naming two models rather than one
                    ' model name.
                    VINModel = "PASEO - TERCEL"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "CELICA"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "G", "g"
                If POS5 = "E" Or POS5 = "e" Then
                    VINModel = "COROLLA"
                ElseIf POS5 = "L" Or POS5 = "l" Then
                    VINModel = "TERCEL"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "H", "h"
                If POS5 = "L" Or POS5 = "l" Then
                    VINModel = "TERCEL"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "J", "j"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "SUPRA"
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    VINModel = "COROLLA"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "K", "k"
                ' Three POS5 letters lead to the same result. Supporting another letter means
                ' adding another ElseIf before the Else, or the new letter lands on UNKNOWN.
                If POS5 = "E" Or POS5 = "e" Then
                    VINModel = "CAMRY"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "CAMRY"
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "CAMRY"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "L", "l"
                If POS5 = "A" Or POS5 = "a" Then
                    ' POS8 L with POS5 A splits on POS4: M gives SUPRA and R gives CELICA. POS5 T
                    ' gives CELICA without checking POS4.
                    If POS4 = "M" Or POS4 = "m" Then
                        VINModel = "SUPRA"
                    ElseIf POS4 = "R" Or POS4 = "r" Then
                        VINModel = "CELICA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "CELICA"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "N", "n"
                VINModel = "TACOMA"
            Case "P", "p"
                VINModel = "SOLARA"
            Case "R", "r"
                If POS5 = "C" Or POS5 = "c" Then
                    VINModel = "PREVIA"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "4RUNNER"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "S", "s"
                VINModel = "COROLLA"
            Case "T", "t"
                VINModel = "CELICA"
            Case "U", "u"
                VINModel = "PRIUS"
            Case "V", "v"
                If POS5 = "H" Or POS5 = "h" Then
                    VINModel = "RAV4"
                ElseIf POS5 = "L" Or POS5 = "l" Then
                    VINModel = "TERCEL"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    VINModel = "RAV4"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "W", "w"
                If POS5 = "L" Or POS5 = "l" Then
                    VINModel = "TERCEL"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "4RUNNER"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Unlisted POS8 values, including every digit other than 1, 3 and 4, give UNKNOWN.
            Case Else
                VINModel = "UNKNOWN"
        End Select

    End Sub

End Module
