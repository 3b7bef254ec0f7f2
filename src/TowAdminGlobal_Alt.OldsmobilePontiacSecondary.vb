' Turns the fourth and fifth VIN characters into a model name for Oldsmobile and Pontiac, using
' one Private lookup per make that only code inside this module can call. Each lookup branches
' first on the fourth character, then on the fifth. It writes its answer into the caller's ByRef
' string. Any pairing not listed gives "UNKNOWN". Option Compare Text makes the string comparisons
' in this file ignore case.
Option Compare Text

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Oldsmobile lookup: a Select on POS4 picks a group, and an If chain on POS5 picks the name
    ''' inside it. Every path assigns VINModel, so whatever the caller passed in is always replaced.
    ''' For example, POS4 "g" with POS5 "R" reaches the G group and returns "CUTLASS - AURORA".
    ''' </summary>
    Private Sub GetOldsmobile_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)

        Select Case POS4
            Case "A"c, "a"c
                ' Each test lists a capital and a small letter, so either case of POS5 picks the
                ' same model, just as the Case labels do for POS4.
                If POS5 = "J" Or POS5 = "j" Then
                    VINModel = "CUTLASS"
                ElseIf POS5 = "M" Or POS5 = "m" Then
                    VINModel = "CUTLASS"
                ElseIf POS5 = "R" Or POS5 = "r" Then
                    VINModel = "CUTLASS"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "B"c, "b"c
                If POS5 = "Y" Or POS5 = "y" Then
                    VINModel = "EIGHTY-EIGHT"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "C"c, "c"c
                If POS5 = "W" Or POS5 = "w" Then
                    VINModel = "NINETY-EIGHT"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "G"c, "g"c
                If POS5 = "M" Or POS5 = "m" Then
                    VINModel = "CUTLASS"
                ElseIf POS5 = "R" Or POS5 = "r" Then
                    ' Some results join two model names with " - ". The caller gets the joined
                    ' text as one value, not two choices.
                    VINModel = "CUTLASS - AURORA"
                ElseIf POS5 = "S" Or POS5 = "s" Then
                    VINModel = "AURORA"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "H"c, "h"c
                If POS5 = "N" Or POS5 = "n" Then
                    VINModel = "EIGHTY-EIGHT"
                ElseIf POS5 = "Y" Or POS5 = "y" Then
                    VINModel = "EIGHTY-EIGHT"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "J"c, "j"c
                If POS5 = "C" Or POS5 = "c" Then
                    VINModel = "FIRENZA"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Example: POS4 "N" with POS5 "L" returns "ACHEIVA - ALERO", while POS5 "Q" falls to
            ' the Else and returns "UNKNOWN".
            Case "N"c, "n"c
                If POS5 = "F" Or POS5 = "f" Then
                    VINModel = "CALAIS - ALERO GLS"
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "ALERO"
                ElseIf POS5 = "L" Or POS5 = "l" Then
                    VINModel = "ACHEIVA - ALERO"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "W"c, "w"c
                If POS5 = "H" Or POS5 = "h" Then
                    VINModel = "CUTLASS"
                ElseIf POS5 = "S" Or POS5 = "s" Then
                    VINModel = "INTRIGUE"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Any POS4 without a group here, digits included, ends as "UNKNOWN" without looking at
            ' POS5.
            Case Else
                VINModel = "UNKNOWN"
        End Select

    End Sub

    ''' <summary>
    ''' Pontiac lookup with the same shape and the same "UNKNOWN" fallback as the Oldsmobile one.
    ''' For example, POS4 "H" with POS5 "z" returns "BONNEVILLE SSEi", keeping its small final
    ''' letter.
    ''' </summary>
    Private Sub GetPontiac_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)

        Select Case POS4
            Case "A"c, "a"c
                If POS5 = "F" Or POS5 = "f" Then
                    VINModel = "6000"
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "6000"
                ElseIf POS5 = "W" Or POS5 = "w" Then
                    VINModel = "TRANS AM"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Both W and V give "TRANS AM". The A group above also maps W to "TRANS AM", so one
            ' name can come from more than one POS4 group.
            Case "F"c, "f"c
                If POS5 = "S" Or POS5 = "s" Then
                    VINModel = "FIREBIRD"
                ElseIf POS5 = "W" Or POS5 = "w" Then
                    VINModel = "TRANS AM"
                ElseIf POS5 = "V" Or POS5 = "v" Then
                    VINModel = "TRANS AM"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "H"c, "h"c
                If POS5 = "X" Or POS5 = "x" Then
                    VINModel = "BONNEVILLE SE"
                ElseIf POS5 = "Y" Or POS5 = "y" Then
                    VINModel = "BONNEVILLE SLE"
                ElseIf POS5 = "Z" Or POS5 = "z" Then
                    VINModel = "BONNEVILLE SSEi"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "J"c, "j"c
                If POS5 = "B" Or POS5 = "b" Then
                    VINModel = "SUNBIRD - SUNFIRE"
                ElseIf POS5 = "C" Or POS5 = "c" Then
                    VINModel = "SUNBIRD - SUNFIRE"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Five separate POS5 codes, E, F, G, V and W, all give "GRAND AM GT". So a maintainer
            ' can't work back from the name to a single code.
            Case "N"c, "n"c
                If POS5 = "E" Or POS5 = "e" Then
                    VINModel = "GRAND AM GT"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "GRAND AM GT"
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "GRAND AM GT"
                ElseIf POS5 = "V" Or POS5 = "v" Then
                    VINModel = "GRAND AM GT"
                ElseIf POS5 = "W" Or POS5 = "w" Then
                    VINModel = "GRAND AM GT"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "P"c, "p"c
                If POS5 = "F" Or POS5 = "f" Then
                    VINModel = "FIERO"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Here POS5 picks a trim variant of one model, not a different model.
            Case "S"c, "s"c
                If POS5 = "L" Or POS5 = "l" Then
                    VINModel = "VIBE"
                ElseIf POS5 = "M" Or POS5 = "m" Then
                    VINModel = "VIBE AWD"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "VIBE GT"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "T"c, "t"c
                If POS5 = "N" Or POS5 = "n" Then
                    VINModel = "LEMANS"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' All four POS5 codes listed here give the same "GRAND PRIX GT" name.
            Case "W"c, "w"c
                If POS5 = "J" Or POS5 = "j" Then
                    VINModel = "GRAND PRIX GT"
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "GRAND PRIX GT"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    VINModel = "GRAND PRIX GT"
                ElseIf POS5 = "R" Or POS5 = "r" Then
                    VINModel = "GRAND PRIX GT"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' A POS4 outside the listed letters gives "UNKNOWN", so the caller always gets a
            ' defined string back.
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub

End Module
