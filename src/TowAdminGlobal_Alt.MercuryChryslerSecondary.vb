' Maps a few single characters of a vehicle code to a model name for two makes and writes the
' result into the ByRef VINModel argument instead of returning it. The Mercury routine branches
' first on POS5, then on POS6, and for some values on POS7. The Chrysler routine branches on POS4,
' then on POS5, and for a few values on POS6. Every path through either routine assigns VINModel,
' so whatever the caller passed in is always replaced by a model name or "UNKNOWN". Option Compare
' Text makes text comparison the default for strings in this file, and the branches also list both
' cases of each letter explicitly.
Option Compare Text

Partial Module TowAdminGlobal_Alt

#Region " General Functions - Alternate "

    ''' <summary>
    ''' POS5 picks the group and POS6 the model within it. POS7 is consulted only for POS5 "M" with
    ''' POS6 "6", and for POS5 "P" with POS6 "9". Example: POS5 "M", POS6 "6", POS7 "5" gives
    ''' MYSTIQUE, while POS7 "4" on the same path gives UNKNOWN.
    ''' </summary>
    Private Sub GetMercury_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)
        Select Case POS5
            Case "a", "A"
                If POS6 = "2" Then
                    VINModel = "MOUNTAINEER"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "m", "M"
                If POS6 = "1" Then
                    VINModel = "TRACER"
                ElseIf POS6 = "3" Then
                    VINModel = "TOPAZ"
                ElseIf POS6 = "5" Then
                    VINModel = "SABLE"
                ElseIf POS6 = "6" Then
                    ' This is the only "M" entry that needs a third character: POS7 "0" or "2"
                    ' gives COUGAR, and "5" or "6" gives MYSTIQUE.
                    If POS7 = "0" Then
                        VINModel = "COUGAR"
                    ElseIf POS7 = "2" Then
                        VINModel = "COUGAR"
                    ElseIf POS7 = "5" Then
                        VINModel = "MYSTIQUE"
                    ElseIf POS7 = "6" Then
                        VINModel = "MYSTIQUE"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS6 = "7" Then
                    VINModel = "GRAND MARQUIS"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' The "P" group reuses model names from "M" under different POS6 digits. For example,
            ' SABLE comes from POS6 "8" here but from "5" under "M".
            Case "p", "P"
                If POS6 = "5" Then
                    VINModel = "LYNX"
                ElseIf POS6 = "6" Then
                    VINModel = "LYNX"
                ElseIf POS6 = "7" Then
                    VINModel = "TOPAZ"
                ElseIf POS6 = "8" Then
                    VINModel = "SABLE"
                ElseIf POS6 = "9" Then
                    ' POS6 "9" splits on POS7: "2" gives COUGAR, "3" or "5" gives GRAND MARQUIS,
                    ' and anything else gives UNKNOWN.
                    If POS7 = "2" Then
                        VINModel = "COUGAR"
                    ElseIf POS7 = "3" Then
                        VINModel = "GRAND MARQUIS"
                    ElseIf POS7 = "5" Then
                        VINModel = "GRAND MARQUIS"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "v", "V"
                If POS6 = "1" Then
                    VINModel = "VILLAGER"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Any POS5 outside A, M, P and V, including a digit, gives UNKNOWN without POS6 being
            ' read.
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub

    ''' <summary>
    ''' The same output contract as the Mercury routine, but keyed one position earlier. POS4 picks
    ''' the group and POS5 the model, and POS6 is read only under B with C and under E with L.
    ''' Example: POS4 "b", POS5 "c", POS6 "6" gives NEW YORKER, while POS6 "7" on that path gives
    ''' UNKNOWN.
    ''' </summary>
    Private Sub GetChrysler_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)
        Select Case POS4
            Case "a", "A"
                ' Each test uses Or to compare POS5 against both cases of the letter. Or evaluates
                ' both comparisons, and the outcome matches a single case-insensitive test.
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "LEBARON"
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    VINModel = "300"
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "SEBRING"
                ElseIf POS5 = "U" Or POS5 = "u" Then
                    VINModel = "SEBRING"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "b", "B"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "LASER"
                ElseIf POS5 = "C" Or POS5 = "c" Then
                    ' Under B with C, POS6 "4" and "5" both map to LEBARON and "6" maps to NEW
                    ' YORKER.
                    If POS6 = "4" Then
                        VINModel = "LEBARON"
                    ElseIf POS6 = "5" Then
                        VINModel = "LEBARON"
                    ElseIf POS6 = "6" Then
                        VINModel = "NEW YORKER"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "NEW YORKER"
                ElseIf POS5 = "H" Or POS5 = "h" Then
                    VINModel = "LEBARON"
                ElseIf POS5 = "M" Or POS5 = "m" Then
                    VINModel = "LEBARON"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "NEW YORKER"
                ElseIf POS5 = "U" Or POS5 = "u" Then
                    VINModel = "NEW YORKER"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "c", "C"
                If POS5 = "J" Or POS5 = "j" Then
                    VINModel = "LEBARON"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "e", "E"
                If POS5 = "J" Or POS5 = "j" Then
                    VINModel = "CIRRUS"
                ElseIf POS5 = "L" Or POS5 = "l" Then
                    ' Under E with L, POS6 "1" or "4" gives SEBRING and "5" gives CONCORD.
                    If POS6 = "1" Then
                        VINModel = "SEBRING"
                    ElseIf POS6 = "4" Then
                        VINModel = "SEBRING"
                    ElseIf POS6 = "5" Then
                        VINModel = "CONCORD"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "U" Or POS5 = "u" Then
                    VINModel = "LEBARON"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "f", "F"
                If POS5 = "J" Or POS5 = "j" Then
                    VINModel = "VOYAGER"
                ElseIf POS5 = "Y" Or POS5 = "y" Then
                    VINModel = "PT CRUISER"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Four different POS5 letters (H, K, P and Y) all give TOWN AND COUNTRY, while J gives
            ' VOYAGER, just as it does under F.
            Case "g", "G"
                If POS5 = "H" Or POS5 = "h" Then
                    VINModel = "TOWN AND COUNTRY"
                ElseIf POS5 = "J" Or POS5 = "j" Then
                    VINModel = "VOYAGER"
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "TOWN AND COUNTRY"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    VINModel = "TOWN AND COUNTRY"
                ElseIf POS5 = "Y" Or POS5 = "y" Then
                    VINModel = "TOWN AND COUNTRY"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "h", "H"
                If POS5 = "E" Or POS5 = "e" Then
                    VINModel = "300"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "x", "X"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "LEBARON"
                ElseIf POS5 = "C" Or POS5 = "c" Then
                    VINModel = "NEW YORKER"
                ElseIf POS5 = "J" Or POS5 = "j" Then
                    VINModel = "LEBARON"
                ElseIf POS5 = "U" Or POS5 = "u" Then
                    VINModel = "LEBARON"
                ElseIf POS5 = "V" Or POS5 = "v" Then
                    VINModel = "NEW YORKER"
                ElseIf POS5 = "Y" Or POS5 = "y" Then
                    VINModel = "NEW YORKER"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Unlisted POS4 values, such as D or a digit, give UNKNOWN without POS5 being
            ' examined.
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub

#End Region

End Module
