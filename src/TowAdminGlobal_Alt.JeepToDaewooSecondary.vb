' Maps characters from fixed positions of a vehicle identification string to a model name for four
' makes: Jeep, Plymouth, Acura and Daewoo. Each private routine is a decision tree that picks a
' first branch on one position and narrows it with others. Every path writes a name, an empty
' string or "UNKNOWN" into the ByRef VINModel, so the caller's earlier value never survives a
' call. Option Compare Text makes the string comparisons and Select Case tests in this module
' ignore case. The routines share no state and can be called in any order.
Option Compare Text

Partial Module TowAdminGlobal_Alt
    ''' <summary>
    ''' The Jeep tree branches on POS7 first, and POS8, POS5 or POS4 only break ties within one POS7
    ''' value. POS7 values "1", "4" and "5" decide the model outright. Any POS7 outside "1", "4",
    ''' "5", "7", "8" and "9" yields "UNKNOWN".
    ''' </summary>
    Private Sub GetJeep_Secondary(POS4 As Char, POS5 As Char, POS6 As Char, POS7 As Char, POS8 As Char, ByRef VINModel As String)
        Select Case POS7
            Case "1"
                VINModel = "WRANGLER"
            Case "4"
                VINModel = "CHEROKEE"
            Case "5"
                VINModel = "WAGONEER"
            Case "7"
                ' This is the one path in the module that writes an empty string instead of
                ' "UNKNOWN", so a caller can tell this POS7 "7" / POS8 "E" combination apart from
                ' an unmatched one.
                If (POS8 = "E") Or (POS8 = "e") Then
                    VINModel = ""
                ElseIf POS8 = "1" Then
                    VINModel = "CHEROKEE"
                ElseIf POS8 = "2" Then
                    VINModel = "CHEROKEE"
                ElseIf POS8 = "9" Then
                    VINModel = "CHEROKEE"
                ElseIf (POS8 = "L") Or (POS8 = "l") Then
                    VINModel = "CHEROKEE"
                ElseIf (POS8 = "S") Or (POS8 = "s") Then
                    VINModel = "CHEROKEE"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "8"
                ' The order of the tests matters: POS8 "K" is checked before POS5 "Z". POS7 "8",
                ' POS5 "Z" and POS8 "K" gives LIBERTY, and POS8 "1" with POS5 "Z" gives GRAND
                ' CHEROKEE. The CHEROKEE list that follows applies only when POS5 is not "Z".
                If (POS8 = "K") Or (POS8 = "k") Then
                    VINModel = "LIBERTY"
                ElseIf (POS5 = "Z") Or (POS5 = "z") Then
                    VINModel = "GRAND CHEROKEE"
                ElseIf POS8 = "1" Then
                    VINModel = "CHEROKEE"
                ElseIf POS8 = "2" Then
                    VINModel = "CHEROKEE"
                ElseIf POS8 = "4" Then
                    VINModel = "CHEROKEE"
                ElseIf POS8 = "5" Then
                    VINModel = "CHEROKEE"
                ElseIf POS8 = "7" Then
                    VINModel = "CHEROKEE"
                ElseIf POS8 = "9" Then
                    VINModel = "CHEROKEE"
                ElseIf (POS8 = "L") Or (POS8 = "l") Then
                    VINModel = "CHEROKEE"
                ElseIf (POS8 = "N") Or (POS8 = "n") Then
                    VINModel = "CHEROKEE"
                ElseIf (POS8 = "P") Or (POS8 = "p") Then
                    VINModel = "CHEROKEE"
                ElseIf (POS8 = "S") Or (POS8 = "S") Then
                    VINModel = "CHEROKEE"
                ElseIf (POS8 = "Y") Or (POS8 = "y") Then
                    VINModel = "CHEROKEE"
                ElseIf (POS8 = "Z") Or (POS8 = "z") Then
                    VINModel = "CHEROKEE"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "9"
                ' When POS7 is "9", the model depends on POS4 alone, and POS5 and POS8 are
                ' ignored.
                If (POS4 = "F") Or (POS4 = "f") Then
                    VINModel = "WRANGLER"
                ElseIf (POS4 = "P") Or (POS4 = "p") Then
                    VINModel = "CJ7"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub
    ''' <summary>
    ''' The Plymouth tree branches on POS5 first and then on POS4. POS7 or POS8 is read only where
    ''' one POS5/POS4 pair covers more than one model. A pair with no matching branch, or a POS5
    ''' outside the listed letters, yields "UNKNOWN".
    ''' </summary>
    Private Sub GetPlymouth_Secondary(POS4 As Char, POS5 As Char, POS6 As Char, POS7 As Char, POS8 As Char, ByRef VINModel As String)
        Select Case POS5
            Case "A", "a"
                If (POS4 = "A") Or (POS4 = "a") Then
                    VINModel = "ACCLAIM"
                ElseIf (POS4 = "B") Or (POS4 = "b") Then
                    ' With POS5 "A" and POS4 "B", POS7 splits the pair: "4" gives COLT, "6" gives
                    ' ACCLAIM, and anything else gives "UNKNOWN".
                    If POS7 = "4" Then
                        VINModel = "COLT"
                    ElseIf POS7 = "6" Then
                        VINModel = "ACCLAIM"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf (POS4 = "X") Or (POS4 = "x") Then
                    VINModel = "ACCLAIM"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "B", "b"
                If (POS4 = "B") Or (POS4 = "b") Then
                    VINModel = "FURY"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "E", "e"
                If (POS4 = "B") Or (POS4 = "b") Then
                    VINModel = "COLT"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "F", "f"
                If (POS4 = "C") Or (POS4 = "c") Then
                    VINModel = "LASER"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "G", "g"
                If (POS4 = "B") Or (POS4 = "b") Then
                    VINModel = "COLT"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "H", "h"
                If (POS4 = "F") Or (POS4 = "f") Then
                    ' Only the POS5 "H" / POS4 "F" pair consults POS8. For example, POS8 "D" gives
                    ' COLT and "V" gives VISTA, while POS4 "G" gives VOYAGER whatever POS8 holds.
                    If POS8 = "3" Then
                        VINModel = "VOYAGER"
                    ElseIf (POS8 = "C") Or (POS8 = "c") Then
                        VINModel = "VOYAGER"
                    ElseIf (POS8 = "D") Or (POS8 = "d") Then
                        VINModel = "COLT"
                    ElseIf (POS8 = "G") Or (POS8 = "g") Then
                        VINModel = "VOYAGER"
                    ElseIf (POS8 = "J") Or (POS8 = "j") Then
                        VINModel = "VOYAGER"
                    ElseIf (POS8 = "K") Or (POS8 = "k") Then
                        VINModel = "VOYAGER"
                    ElseIf (POS8 = "R") Or (POS8 = "r") Then
                        VINModel = "VOYAGER"
                    ElseIf (POS8 = "V") Or (POS8 = "v") Then
                        VINModel = "VISTA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf (POS4 = "G") Or (POS4 = "g") Then
                    VINModel = "VOYAGER"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "J", "j"
                If (POS4 = "B") Or (POS4 = "b") Then
                    VINModel = "CHEVELLE"
                ElseIf (POS4 = "E") Or (POS4 = "e") Then
                    VINModel = "BREEZE"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "K", "k"
                If (POS4 = "B") Or (POS4 = "b") Then
                    VINModel = "RELIANT"
                ElseIf (POS4 = "G") Or (POS4 = "g") Then
                    VINModel = "VOYAGER"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "L", "l"
                If (POS4 = "B") Or (POS4 = "b") Then
                    VINModel = "HORIZON"
                ElseIf (POS4 = "X") Or (POS4 = "x") Then
                    VINModel = "HORIZON"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "M", "m"
                ' POS5 "M" with POS4 "B" follows the same pattern as the "A" branch: POS7 "4" and
                ' "8" name different models, and any other POS7 value falls to "UNKNOWN".
                If (POS4 = "B") Or (POS4 = "b") Then
                    If POS7 = "4" Then
                        VINModel = "TORISMO"
                    ElseIf POS7 = "8" Then
                        VINModel = "HORIZON"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf (POS4 = "X") Or (POS4 = "x") Then
                    VINModel = "FURY"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "P", "p"
                ' Several POS4 letters map to the same model here, so the ElseIf chain tests each
                ' one separately rather than grouping them.
                If (POS4 = "A") Or (POS4 = "a") Then
                    VINModel = "SUNDANCE"
                ElseIf (POS4 = "B") Or (POS4 = "b") Then
                    VINModel = "RELIANT"
                ElseIf (POS4 = "F") Or (POS4 = "f") Then
                    VINModel = "VOYAGER"
                ElseIf (POS4 = "G") Or (POS4 = "g") Then
                    VINModel = "VOYAGER"
                ElseIf (POS4 = "X") Or (POS4 = "x") Then
                    VINModel = "SUNDANCE"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "S", "s"
                If (POS4 = "B") Or (POS4 = "b") Then
                    VINModel = "SUNDANCE"
                ElseIf (POS4 = "C") Or (POS4 = "c") Then
                    VINModel = "LASER"
                ElseIf (POS4 = "E") Or (POS4 = "e") Then
                    VINModel = "NEON"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "U", "u"
                If (POS4 = "C") Or (POS4 = "c") Then
                    VINModel = "COLT"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub
    ''' <summary>
    ''' The Acura tree branches on POS4 first. POS4 "K" and "U" decide the model alone, and other
    ''' letters need POS5. POS6 is read only for the POS4 "D" / POS5 "C" pair.
    ''' </summary>
    Private Sub GetAcura_Secondary(POS4 As Char, POS5 As Char, POS6 As Char, POS7 As Char, POS8 As Char, ByRef VINModel As String)
        Select Case POS4
            Case "C", "c"
                If (POS5 = "C") Or (POS5 = "c") Then
                    VINModel = "VIGOR"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "D", "d"
                If (POS5 = "A") Or (POS5 = "a") Then
                    VINModel = "INTEGRA"
                ElseIf (POS5 = "C") Or (POS5 = "c") Then
                    ' With POS4 "D" and POS5 "C", POS6 "2" or "4" gives INTEGRA and "5" gives RSX.
                    ' POS4 "D" with POS5 "A" gives INTEGRA without looking at POS6.
                    If POS6 = "2" Then
                        VINModel = "INTEGRA"
                    ElseIf POS6 = "4" Then
                        VINModel = "INTEGRA"
                    ElseIf POS6 = "5" Then
                        VINModel = "RSX"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "K", "k"
                VINModel = "LEGEND"
            Case "U", "u"
                VINModel = "TL"
            Case "Y", "y"
                ' Only POS5 "A" and "D" are recognised under POS4 "Y". Any other POS5 value yields
                ' "UNKNOWN" even though POS4 matched.
                If (POS5 = "A") Or (POS5 = "a") Then
                    VINModel = "CL"
                ElseIf (POS5 = "D") Or (POS5 = "d") Then
                    VINModel = "MDX"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub
    ''' <summary>
    ''' The Daewoo tree branches on POS4 and then requires a specific POS5 letter. A matching POS4
    ''' with any other POS5 still yields "UNKNOWN".
    ''' </summary>
    Private Sub GetDaewoo_Secondary(POS4 As Char, POS5 As Char, POS6 As Char, POS7 As Char, POS8 As Char, ByRef VINModel As String)
        Select Case POS4
            Case "J", "j"
                If (POS5 = "C") Or (POS5 = "c") Then
                    VINModel = "NUBRIA"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "T", "t"
                If (POS5 = "A") Or (POS5 = "a") Then
                    VINModel = "LANOS"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "V", "v"
                ' Under POS4 "V", both POS5 "A" and "B" give LEGANZA, so the model does not vary
                ' with POS5 within these two letters.
                If (POS5 = "A") Or (POS5 = "a") Then
                    VINModel = "LEGANZA"
                ElseIf (POS5 = "B") Or (POS5 = "b") Then
                    VINModel = "LEGANZA"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub
End Module
