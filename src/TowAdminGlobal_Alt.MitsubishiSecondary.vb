Option Compare Text
Imports System.Data.SqlClient
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.Primitives
Imports System.Data.OleDb
Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Turns a few single characters into an uppercase model name and writes it to VINModel by
    ''' reference. POS4 picks a group. POS5 narrows it within that group. For some combinations POS8
    ''' or POS7 makes the final choice. Every path through the nested branches assigns VINModel, and
    ''' "UNKNOWN" is the fallback whenever no branch matches, so the value the caller passed in is
    ''' always overwritten.
    ''' </summary>
    Private Sub GetMitsubishi_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)
        ' This is the outer dispatch on POS4. Each Case lists the upper and lower case letter, so
        ' either form reaches the same branch. A POS4 outside A, B, C, D, E, F, G, M and V falls
        ' to Case Else.
        Select Case POS4
            Case "A", "a"
                If POS5 = "A" Or POS5 = "" Then
                    ' Under this POS5 group, POS8 alone picks the model. For example, POS4 "A",
                    ' POS5 "A", POS8 "L" gives "GALANT", and POS8 "X" gives "UNKNOWN".
                    If POS8 = "A" Or POS8 = "a" Then
                        VINModel = "MIRAGE"
                    ElseIf POS8 = "C" Or POS8 = "c" Then
                        VINModel = "MIRAGE"
                    ElseIf POS8 = "G" Or POS8 = "g" Then
                        VINModel = "GALANT"
                    ElseIf POS8 = "L" Or POS8 = "l" Then
                        VINModel = "GALANT"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "C" Or POS5 = "c" Then
                    ' POS8 values G, H and L all give "ECLIPSE", and S gives "DIAMANTE". So POS4
                    ' "A", POS5 "C", POS8 "S" results in "DIAMANTE".
                    If POS8 = "G" Or POS8 = "g" Then
                        VINModel = "ECLIPSE"
                    ElseIf POS8 = "H" Or POS8 = "h" Then
                        VINModel = "ECLIPSE"
                    ElseIf POS8 = "L" Or POS8 = "l" Then
                        VINModel = "ECLIPSE"
                    ElseIf POS8 = "S" Or POS8 = "s" Then
                        VINModel = "DIAMANTE"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "H" Or POS5 = "h" Then
                    ' POS5 "H" here, and "K", "X" and "Y" below, settle the model without looking
                    ' at POS8.
                    VINModel = "LANCER"
                ElseIf POS5 = "J" Or POS5 = "j" Then
                    ' The same POS8 letter can mean different models under different POS5 values.
                    ' "G" gives "GALANT" here but "ECLIPSE" under POS5 "C".
                    If POS8 = "E" Or POS8 = "e" Then
                        VINModel = "LANCER"
                    ElseIf POS8 = "G" Or POS8 = "g" Then
                        VINModel = "GALANT"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "ECLIPSE"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    ' POS8 "H" and "P" both give "DIAMANTE" and "C" gives "MIRAGE". Any other
                    ' POS8, such as "A", gives "UNKNOWN" even though POS5 "P" itself matched.
                    If POS8 = "C" Or POS8 = "c" Then
                        VINModel = "MIRAGE"
                    ElseIf POS8 = "H" Or POS8 = "h" Then
                        VINModel = "DIAMANTE"
                    ElseIf POS8 = "P" Or POS8 = "p" Then
                        VINModel = "DIAMANTE"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "X" Or POS5 = "x" Then
                    VINModel = "ECLIPSE"
                ElseIf POS5 = "Y" Or POS5 = "y" Then
                    VINModel = "MIRAGE"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' For POS4 "B", POS5 decides the model on its own, except for "F", where the character
            ' in POS7 breaks the tie.
            Case "B", "b"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "MIRAGE"
                ElseIf POS5 = "B" Or POS5 = "b" Then
                    VINModel = "GALANT"
                ElseIf POS5 = "C" Or POS5 = "c" Then
                    VINModel = "STARION"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    ' POS7 is compared only with digit characters. POS4 "B", POS5 "F", POS7 "6"
                    ' gives "TREDIA", and any POS7 other than "4" or "6" gives "UNKNOWN".
                    If POS7 = "4" Then
                        VINModel = "CORDIA"
                    ElseIf POS7 = "6" Then
                        VINModel = "TREDIA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "R" Or POS5 = "r" Then
                    VINModel = "GALANT"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' For POS4 "C", POS5 alone decides. Several letters share a result: S and T give
            ' "ECLIPSE", and D, V, W and Y give "EXPO".
            Case "C", "c"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "MIRAGE"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "EXPO"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "ECLIPSE"
                ElseIf POS5 = "R" Or POS5 = "r" Then
                    VINModel = "GALANT"
                ElseIf POS5 = "S" Or POS5 = "s" Then
                    VINModel = "ECLIPSE"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "ECLIPSE"
                ElseIf POS5 = "U" Or POS5 = "u" Then
                    VINModel = "MIRAGE"
                ElseIf POS5 = "V" Or POS5 = "v" Then
                    VINModel = "EXPO"
                ElseIf POS5 = "W" Or POS5 = "w" Then
                    VINModel = "EXPO"
                ElseIf POS5 = "Y" Or POS5 = "y" Then
                    VINModel = "EXPO"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' POS4 D, E, F and G each accept exactly one POS5 letter, and every other letter gives
            ' "UNKNOWN". F and G both map POS5 "J" to "MONTERO".
            Case "D", "d"
                If POS5 = "U" Or POS5 = "u" Then
                    VINModel = "MIRAGE"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "E", "e"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "MIRAGE"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "F", "f"
                If POS5 = "J" Or POS5 = "j" Then
                    VINModel = "MONTERO"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "G", "g"
                If POS5 = "J" Or POS5 = "j" Then
                    VINModel = "MONTERO"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Under POS4 "M", POS5 "T" and "W" both give "MONTERO", while "N" gives "ENDEAVOR".
            Case "M", "m"
                If POS5 = "N" Or POS5 = "n" Then
                    VINModel = "ENDEAVOR"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "MONTERO"
                ElseIf POS5 = "W" Or POS5 = "w" Then
                    VINModel = "MONTERO"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' POS4 "V" recognises only POS5 "D". For example, POS4 "V", POS5 "D" gives "PRECIS".
            Case "V", "v"
                If POS5 = "D" Or POS5 = "d" Then
                    VINModel = "PRECIS"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' This catch-all keeps the guarantee that VINModel is written on every call, even for
            ' characters no branch above lists.
            Case Else
                VINModel = "UNKNOWN"
        End Select

    End Sub
End Module
