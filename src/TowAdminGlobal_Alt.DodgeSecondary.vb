' Turns characters taken from VIN positions four through eight into a model-name string, passed
' back through the ByRef VINModel argument. The character in position five picks the main branch.
' Position four then narrows the choice, and in a few branches position eight, seven or six
' settles it. Every path assigns VINModel, and any combination that is not listed gives "UNKNOWN".
' Option Compare Text makes the String comparisons below case-insensitive, so a Char compared with
' a one-letter string matches either case.
Option Compare Text

Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.OleDb
Imports JRO

Partial Module TowAdminGlobal_Alt

#Region ".    VIN Decoder"

    ''' <summary>
    ''' Gives no return value and never leaves VINModel untouched, so the caller can read it
    ''' straight after the call. POS4 through POS8 are single characters, each compared to a
    ''' one-character string or a Char literal.
    ''' </summary>
    Private Sub GetDodge_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char,
                                   ByVal POS8 As Char, ByRef VINModel As String)
        ' The Case labels are Char literals and list both letter cases explicitly. An unlisted
        ' character, such as "I", "Q" or any digit other than 4, 6 and 7, falls through to Case
        ' Else.
        Select Case POS5

            ' Digits 4, 6 and 7 in position five decide the model without looking at any other
            ' position.
            Case "4"c
                VINModel = "DYNASTY"

            Case "6"c
                VINModel = "COLT"

            Case "7"c
                VINModel = "CHARGER"

            ' Position five "A" has the deepest nesting, with a three-level lookup when position
            ' four is "B".
            Case "A"c, "a"c

                If POS4 = "A" Or POS4 = "a" Then
                    VINModel = "SPIRIT"
                ElseIf POS4 = "B" Or POS4 = "b" Then

                    ' Positions eight "A", "D" and "E" all give the same name, so only "K" needs a
                    ' further check.
                    If POS8 = "A" Or POS8 = "a" Then
                        VINModel = "DAYTONA"
                    ElseIf POS8 = "D" Or POS8 = "d" Then
                        VINModel = "DAYTONA"
                    ElseIf POS8 = "E" Or POS8 = "e" Then
                        VINModel = "DAYTONA"
                    ElseIf POS8 = "K" Or POS8 = "k" Then

                        ' Only digits are tested here. For example, POS5 "A", POS4 "B", POS8 "K"
                        ' and POS6 "3" give "COLT", while POS6 "5" gives "UNKNOWN".
                        If POS6 = "2" Or POS6 = "3" Then
                            VINModel = "COLT"
                        ElseIf POS6 = "4" Then
                            VINModel = "SPIRIT"
                        Else
                            VINModel = "UNKNOWN"
                        End If
                    Else
                        ' The "UNKNOWN" in this inner Else and in the outer Else are separate
                        ' assignments, so each nested level must cover its own fallthrough.
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS4 = "C" Or POS4 = "c" Then
                    VINModel = "DAYTONA"
                ElseIf POS4 = "X" Or POS4 = "x" Then
                    VINModel = "SPIRIT"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Position five "B" needs position four "H" before position eight separates "T" from
            ' "N".
            Case "B"c, "b"c
                If POS4 = "H" Or POS4 = "h" Then

                    ' Position eight is compared to letters, so under text comparison "t" and "T"
                    ' behave the same.
                    If POS8 = "T" Or POS8 = "t" Then
                        VINModel = "RAM"
                    ElseIf POS8 = "N" Or POS8 = "n" Then
                        VINModel = "DURANGO"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "C"c, "c"c
                If POS4 = "B" Or POS4 = "b" Then
                    VINModel = "DYNASTY"
                ElseIf POS4 = "X" Or POS4 = "x" Then
                    VINModel = "DYNASTY"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' With position four "B", position seven decides the name. For example, POS7 "3" gives
            ' "CHALLENGER", while "1", "6" and "9" all give "ARIES".
            Case "D"c, "d"c
                If POS4 = "B" Or POS4 = "b" Then

                    If POS7 = "1" Then
                        VINModel = "ARIES"
                    ElseIf POS7 = "3" Then
                        VINModel = "CHALLENGER"
                    ElseIf POS7 = "6" Then
                        VINModel = "ARIES"
                    ElseIf POS7 = "9" Then
                        VINModel = "ARIES"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS4 = "E" Or POS4 = "e" Then
                    VINModel = "INTREPID"
                ElseIf POS4 = "G" Or POS4 = "g" Then
                    VINModel = "CARAVAN"
                ElseIf POS4 = "H" Or POS4 = "h" Then
                    VINModel = "INTREPID"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Branches like this one test only position four, and any letter not listed leaves
            ' "UNKNOWN".
            Case "E"c, "e"c
                If POS4 = "B" Or POS4 = "b" Then
                    VINModel = "600"
                ElseIf POS4 = "X" Or POS4 = "x" Then
                    VINModel = "STEALTH"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "F"c, "f"c
                If POS4 = "H" Or POS4 = "h" Then
                    VINModel = "RAM"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Position four "G" and "H" lead to the same name here. The Else covers every other
            ' character, including digits.
            Case "G"c, "g"c
                If POS4 = "A" Or POS4 = "a" Then
                    VINModel = "STRATUS"
                ElseIf POS4 = "B" Or POS4 = "b" Then
                    VINModel = "DIPLOMAT"
                ElseIf POS4 = "G" Or POS4 = "g" Then
                    VINModel = "DAKOTA"
                ElseIf POS4 = "H" Or POS4 = "h" Then
                    VINModel = "DAKOTA"
                ElseIf POS4 = "X" Or POS4 = "x" Then
                    VINModel = "DAYTONA"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Position four "F" is the only case in this branch that also reads position seven.
            ' "1" and "5" give different names and any other digit gives "UNKNOWN".
            Case "H"c, "h"c
                If POS4 = "B" Or POS4 = "b" Then
                    VINModel = "LANCER"
                ElseIf POS4 = "F" Or POS4 = "f" Then

                    If POS7 = "1" Then
                        VINModel = "COLT"
                    ElseIf POS7 = "5" Then
                        VINModel = "CARAVAN"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS4 = "G" Or POS4 = "g" Then
                    VINModel = "CARAVAN"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "J"c, "j"c
                If POS4 = "E" Or POS4 = "e" Then
                    VINModel = "STRATUS"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' The ElseIf chain is tested in order, but the conditions cannot overlap, so
            ' reordering the arms does not change the result.
            Case "K"c, "k"c
                If POS4 = "B" Or POS4 = "b" Then
                    VINModel = "ARIES"
                ElseIf POS4 = "F" Or POS4 = "f" Then
                    VINModel = "CARAVAN"
                ElseIf POS4 = "G" Or POS4 = "g" Then
                    VINModel = "CARAVAN"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Five position-four letters are listed here, and several of them share a result.
            Case "L"c, "l"c
                If POS4 = "A" Or POS4 = "a" Then
                    VINModel = "STRATUS"
                ElseIf POS4 = "B" Or POS4 = "b" Then
                    VINModel = "DYNASTY"
                ElseIf POS4 = "E" Or POS4 = "e" Then
                    VINModel = "STRATUS"
                ElseIf POS4 = "F" Or POS4 = "f" Then
                    VINModel = "DAKOTA"
                ElseIf POS4 = "G" Or POS4 = "g" Then
                    VINModel = "DAKOTA"

                Else
                    VINModel = "UNKNOWN"
                End If
            Case "M"c, "m"c
                If POS4 = "G" Or POS4 = "g" Then
                    VINModel = "RAM"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Position four "A", "B", "C" and "X" give the same name. Only "F" goes on to position
            ' seven, where "4" and "5" give different models.
            Case "P"c, "p"c
                If POS4 = "A" Or POS4 = "a" Then
                    VINModel = "SHADOW"
                ElseIf POS4 = "B" Or POS4 = "b" Then
                    VINModel = "SHADOW"
                ElseIf POS4 = "C" Or POS4 = "c" Then
                    VINModel = "SHADOW"
                ElseIf POS4 = "F" Or POS4 = "f" Then

                    If POS7 = "4" Then
                        VINModel = "RAM"
                    ElseIf POS7 = "5" Then
                        VINModel = "CARAVAN"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS4 = "G" Or POS4 = "g" Then
                    VINModel = "CARAVAN"
                ElseIf POS4 = "X" Or POS4 = "x" Then
                    VINModel = "SHADOW"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Position four decides the name on its own in this branch, and "B" and "C", like "E"
            ' and "F", share a result.
            Case "S"c, "s"c
                If POS4 = "B" Or POS4 = "b" Then
                    VINModel = "SHADOW"
                ElseIf POS4 = "C" Or POS4 = "c" Then
                    VINModel = "SHADOW"
                ElseIf POS4 = "E" Or POS4 = "e" Then
                    VINModel = "NEON"
                ElseIf POS4 = "F" Or POS4 = "f" Then
                    VINModel = "NEON"
                ElseIf POS4 = "H" Or POS4 = "h" Then
                    VINModel = "DURANGO"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "T"c, "t"c
                If POS4 = "G" Or POS4 = "g" Then
                    VINModel = "CARAVAN"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Position four "A", "B" and "C" each give a different name, and nothing else reaches
            ' a named model.
            Case "U"c, "u"c
                If POS4 = "A" Or POS4 = "a" Then
                    VINModel = "AVENGER"
                ElseIf POS4 = "B" Or POS4 = "b" Then
                    VINModel = "DYNASTY"
                ElseIf POS4 = "C" Or POS4 = "c" Then
                    VINModel = "COLT"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "V"c, "v"c
                If POS4 = "B" Or POS4 = "b" Then
                    VINModel = "600"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "W"c, "w"c
                If POS4 = "G" Or POS4 = "g" Then
                    VINModel = "RAM"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "X"c, "x"c
                If POS4 = "B" Or POS4 = "b" Then
                    VINModel = "LANCER"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Position five "Z" with position four "B" reads position seven. "4" gives "CHARGER"
            ' and "8" gives "OMNI", while any other position-four letter gives "UNKNOWN".
            Case "Z"c, "z"c
                If POS4 = "B" Or POS4 = "b" Then

                    If POS7 = "4" Then
                        VINModel = "CHARGER"
                    ElseIf POS7 = "8" Then
                        VINModel = "OMNI"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            ' This catches every position-five character without its own Case, which keeps the
            ' rule that VINModel is always assigned.
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub

#End Region

End Module
