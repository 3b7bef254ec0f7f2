' Decodes a model name for Honda, Hyundai, Infiniti, Isuzu and KIA from single VIN characters
' passed in as Char values. Each routine receives the characters named POS4 through POS8 and
' decides with nested Select Case and If checks on one to three of them. The routine writes its
' answer into the ByRef VINModel argument. Every path in every routine assigns either a model name
' or "UNKNOWN", so whatever the caller passed in is always replaced. Under Option Compare Text,
' string comparisons in this file ignore case, and the branches also name each lowercase letter,
' so either case of input matches.
Option Compare Text

Partial Module TowAdminGlobal_Alt

#Region "Vehicle"

    ''' <summary>
    ''' Honda: POS4 picks the family and POS5 usually refines it. POS6 is read only when POS4 is "B"
    ''' and POS5 is "A". For example, POS4 "C" with POS5 "M" gives PASSPORT, while POS4 "C" with
    ''' POS5 "F" falls through to UNKNOWN.
    ''' </summary>
    Private Sub GetHonda_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)
        'HONDA

        Select Case POS4
            Case "A", "a"
                If POS5 = "B" Or POS5 = "b" Then
                    VINModel = "PRELUDE"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "ACCORD"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "CIVIC"
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "CIVIC"
                ElseIf POS5 = "H" Or POS5 = "h" Then
                    VINModel = "CIVIC"
                ElseIf POS5 = "K" Or POS5 = "k" Then
                    VINModel = "CIVIC"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    VINModel = "S2000"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Here POS6 splits PRELUDE from ACCORD: "3" or "4" give PRELUDE, and "5" or "7" give
            ' ACCORD. Any other character, such as "6", gives UNKNOWN even though POS5 matched.
            Case "B", "b"
                If POS5 = "A" Or POS5 = "a" Then
                    If POS6 = "3" Then
                        VINModel = "PRELUDE"
                    ElseIf POS6 = "4" Then
                        VINModel = "PRELUDE"
                    ElseIf POS6 = "5" Then
                        VINModel = "ACCORD"
                    ElseIf POS6 = "7" Then
                        VINModel = "ACCORD"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "B" Or POS5 = "b" Then
                    VINModel = "PRELUDE"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "C", "c"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "ACCORD"
                ElseIf POS5 = "B" Or POS5 = "b" Then
                    VINModel = "ACCORD"
                ElseIf POS5 = "D" Or POS5 = "d" Then
                    VINModel = "ACCORD"
                ElseIf POS5 = "E" Or POS5 = "e" Then
                    VINModel = "ACCORD"
                ElseIf POS5 = "G" Or POS5 = "g" Then
                    VINModel = "ACCORD"
                ElseIf POS5 = "M" Or POS5 = "m" Then
                    VINModel = "PASSPORT"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' The D, E, W, Y and Z cases decide from POS4 alone, so POS5 and POS6 are not read for
            ' them.
            Case "D", "d"
                VINModel = "PASSPORT"

            Case "E", "e"
                VINModel = "CIVIC"

            Case "R", "r"
                If POS5 = "D" Or POS5 = "d" Then
                    VINModel = "CRV"
                ElseIf POS5 = "L" Or POS5 = "l" Then
                    VINModel = "ODYSSEY"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "S", "s"
                If POS5 = "M" Or POS5 = "m" Then
                    VINModel = "ACCORD"
                ElseIf POS5 = "N" Or POS5 = "n" Then
                    VINModel = "PRELUDE"
                ElseIf POS5 = "R" Or POS5 = "r" Then
                    VINModel = "CIVIC"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "CIVIC"
                ElseIf POS5 = "Z" Or POS5 = "z" Then
                    VINModel = "ACCORD"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "W", "w"
                VINModel = "CIVIC"

            Case "Y", "y"
                VINModel = "ELEMENT"

            Case "Z", "z"
                VINModel = "INSIGHT"

            ' Any POS4 not listed ends here, including Chr(0), the default Char value.
            Case Else
                VINModel = "UNKNOWN"
        End Select

    End Sub

    ''' <summary>
    ''' Hyundai: unlike the Honda routine, this one switches on the digit in POS7. POS8 then chooses
    ''' the model, and POS5 or POS4 breaks the tie in two places. For example, POS7 "3" with POS8
    ''' "E" gives SANTA FE.
    ''' </summary>
    Private Sub GetHyundai_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)
        'HYUNDAI 

        Select Case POS7
            Case "1"
                If POS8 = "J" Or POS8 = "j" Then
                    VINModel = "EXCEL"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "2"
                If POS8 = "B" Or POS8 = "b" Then
                    VINModel = "SANTA FE"
                ElseIf POS8 = "D" Or POS8 = "d" Then
                    VINModel = "TUCSON"
                ElseIf POS8 = "J" Or POS8 = "j" Then
                    ' When POS7 is "2" and POS8 is "J", POS5 decides: "D" or "F" give EXCEL, "E"
                    ' gives SCOUPE, and anything else gives UNKNOWN.
                    If POS5 = "D" Or POS5 = "d" Then
                        VINModel = "EXCEL"
                    ElseIf POS5 = "E" Or POS5 = "e" Then
                        VINModel = "SCOUPE"
                    ElseIf POS5 = "F" Or POS5 = "f" Then
                        VINModel = "EXCEL"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS8 = "M" Or POS8 = "m" Then
                    VINModel = "ELANTRA"
                ElseIf POS8 = "R" Or POS8 = "r" Then
                    VINModel = "ELANTRA"
                ElseIf POS8 = "T" Or POS8 = "t" Then
                    VINModel = "SONATA"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "3"
                If POS8 = "D" Or POS8 = "d" Then
                    VINModel = "SANTA FE"
                ElseIf POS8 = "E" Or POS8 = "e" Then
                    VINModel = "SANTA FE"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "4"
                If POS8 = "C" Or POS8 = "c" Then
                    VINModel = "ACCENT"
                ElseIf POS8 = "F" Or POS8 = "f" Then
                    VINModel = "SONATA"
                ElseIf POS8 = "M" Or POS8 = "m" Then
                    VINModel = "EXCEL"
                ElseIf POS8 = "N" Or POS8 = "n" Then
                    ' POS7 "4" with POS8 "N" is the only Hyundai case that reads POS4: "U" yields
                    ' EXCEL, "V" yields ACCENT, and other letters yield UNKNOWN.
                    If POS4 = "U" Or POS4 = "u" Then
                        VINModel = "EXCEL"
                    ElseIf POS4 = "V" Or POS4 = "v" Then
                        VINModel = "ACCENT"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "5"
                If POS8 = "C" Or POS8 = "c" Then
                    VINModel = "ACCENT"
                ElseIf POS8 = "D" Or POS8 = "d" Then
                    VINModel = "ELANTRA"
                ElseIf POS8 = "G" Or POS8 = "g" Then
                    VINModel = "ACCENT"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "6"
                If POS8 = "D" Or POS8 = "d" Then
                    VINModel = "ELANTRA"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' A POS7 outside "1" to "6", such as "0" or "7", never reaches the POS8 checks.
            Case Else
                VINModel = "UNKNOWN"
        End Select

    End Sub

    ''' <summary>
    ''' Infiniti: the model depends on POS5 alone, so the other four arguments do not affect the
    ''' result. For example, POS5 "V" gives G35.
    ''' </summary>
    Private Sub GetInfiniti_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)
        'INFINITI

        Select Case POS5

            Case "A", "a"
                VINModel = "I30"

            Case "G", "g"
                VINModel = "Q45"

            Case "P", "p"
                VINModel = "G20"

            Case "S", "s"
                VINModel = "FX35"

            Case "V", "v"
                VINModel = "G35"

            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub

    ''' <summary>
    ''' Isuzu: POS5 is the main switch. POS4 is checked only for the "G" and "T" cases, and POS7
    ''' only under "T".
    ''' </summary>
    Private Sub GetIsuzu_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)
        'ISUZU 

        Select Case POS5

            ' POS5 "G" is shared by two models, so POS4 separates them: "B" means AMIGO and "C"
            ' means RODEO.
            Case "G", "g"
                If POS4 = "B" Or POS4 = "b" Then
                    VINModel = "AMIGO"
                ElseIf POS4 = "C" Or POS4 = "c" Then
                    VINModel = "RODEO"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "H", "h"
                VINModel = "TROOPER"
            Case "J", "j"
                VINModel = "TROOPER"
            Case "K", "k"
                VINModel = "AMIGO"
            Case "M", "m"
                VINModel = "RODEO"
            Case "R", "r"
                VINModel = "IMPREZA"
            ' Three characters must line up here. POS5 "T", POS4 "R" and POS7 "3" give IMPULS,
            ' while POS7 "1" or "9" give IMARK. With any POS4 other than "R", the result is
            ' UNKNOWN whatever POS7 holds.
            Case "T", "t"
                If POS4 = "R" Or POS4 = "r" Then
                    If POS7 = "1" Then
                        VINModel = "IMARK"
                    ElseIf POS7 = "3" Then
                        VINModel = "IMPULS"
                    ElseIf POS7 = "9" Then
                        VINModel = "IMARK"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "Y", "y"
                VINModel = "RODEO"

            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub

    ''' <summary>
    ''' KIA: POS4 selects the family and POS5 the model. POS7 is read only for POS4 "F" with POS5
    ''' "B".
    ''' </summary>
    Private Sub GetKIA_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)
        'KIA 

        Select Case POS4

            Case "D", "d"
                If POS5 = "C" Or POS5 = "c" Then
                    VINModel = "RIO"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "F", "f"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "SEPHIA"
                ElseIf POS5 = "B" Or POS5 = "b" Then
                    ' POS7 "2" returns the combined label "SEPHIA - SPECTRA" rather than a single
                    ' name, and POS7 "6" returns SPECTRA. Callers receive the hyphenated string as
                    ' it stands.
                    If POS7 = "2" Then
                        VINModel = "SEPHIA - SPECTRA"
                    ElseIf POS7 = "6" Then
                        VINModel = "SPECTRA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "G", "g"
                If POS5 = "D" Or POS5 = "d" Then
                    VINModel = "OPTIMA"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "J", "j"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "SPORTAGE"
                ElseIf POS5 = "B" Or POS5 = "b" Then
                    VINModel = "SPORTAGE"
                ElseIf POS5 = "C" Or POS5 = "c" Then
                    VINModel = "SORENTO"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Any letter in POS4 other than D, F, G or J produces UNKNOWN.
            Case Else
                VINModel = "UNKNOWN"
        End Select
    End Sub

#End Region
End Module
