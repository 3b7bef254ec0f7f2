' Two private routines turn single characters, passed as POS4 through POS8, into a model name
' returned through the ByRef VINModel argument. The Ford routine branches first on POS6, then on
' POS5, and only in some branches narrows further by POS4 or POS7. The Lincoln routine branches on
' POS5, then POS6, then POS7. Every path through either routine assigns VINModel, falling back to
' UNKNOWN when no rule matches, so whatever the caller passed in is always overwritten. Option
' Compare Text makes string comparisons in this file ignore case.
Option Compare Text

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Within each POS6 digit, POS5 picks a group, and POS4 or POS7 separates names that share it.
    ''' For example, POS6 '2', POS5 'P', POS4 'B' and POS7 '6' reaches MUSTANG, while the same input
    ''' with POS4 'P' gives ESCORT without POS7 being read.
    ''' </summary>
    Private Sub GetFord_Secondary(ByVal POS4 As Char,
                                  ByVal POS5 As Char,
                                  ByVal POS6 As Char,
                                  ByVal POS7 As Char,
                                  ByVal POS8 As Char,
                                  ByRef VINModel As String)

        ' Only the digits 0 through 7 and 9 have rules here; '8' and every non-digit fall to Case
        ' Else and yield UNKNOWN.
        Select Case POS6
            Case "0"
                ' With POS6 '0', POS5 'P' alone gives ESCORT; POS5 'T' also needs POS4, where B
                ' and P both give FESTIVA and L gives ASPIRE.
                If POS5 = "P" Or POS5 = "p" Then
                    VINModel = "ESCORT"
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    If POS4 = "B" Or POS4 = "b" Then
                        VINModel = "FESTIVA"
                    ElseIf POS4 = "L" Or POS4 = "l" Then
                        VINModel = "ASPIRE"
                    ElseIf POS4 = "P" Or POS4 = "p" Then
                        VINModel = "FESTIVA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "1"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "AEROSTAR"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "F-150"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    ' POS7 decides this branch: 0, 3 and 4 give ESCORT and 9 gives TEMPO, so POS6
                    ' '1', POS5 'P', POS7 '5' ends as UNKNOWN.
                    If POS7 = "0" Then
                        VINModel = "ESCORT"
                    ElseIf POS7 = "3" Then
                        VINModel = "ESCORT"
                    ElseIf POS7 = "4" Then
                        VINModel = "ESCORT"
                    ElseIf POS7 = "9" Then
                        VINModel = "TEMPO"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "R" Or POS5 = "r" Then
                    VINModel = "RANGER"
                ElseIf POS5 = "U" Or POS5 = "u" Then
                    ' POS4 values B, C, D and E all map to BRONCO and P maps to EXPEDITION; any
                    ' other POS4 gives UNKNOWN.
                    If POS4 = "B" Or POS4 = "b" Then
                        VINModel = "BRONCO"
                    ElseIf POS4 = "C" Or POS4 = "c" Then
                        VINModel = "BRONCO"
                    ElseIf POS4 = "D" Or POS4 = "d" Then
                        VINModel = "BRONCO"
                    ElseIf POS4 = "E" Or POS4 = "e" Then
                        VINModel = "BRONCO"
                    ElseIf POS4 = "P" Or POS4 = "p" Then
                        VINModel = "EXPEDITION"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "2"
                If POS5 = "F" Or POS5 = "f" Then
                    VINModel = "F-250"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    ' Only POS4 'B' consults POS7 here; POS4 'P' returns ESCORT for any POS7, and
                    ' other POS4 values return UNKNOWN.
                    If POS4 = "B" Or POS4 = "b" Then
                        If POS7 = "0" Then
                            VINModel = "TEMPO"
                        ElseIf POS7 = "2" Then
                            VINModel = "TEMPO"
                        ElseIf POS7 = "3" Then
                            VINModel = "ESCORT"
                        ElseIf POS7 = "5" Then
                            VINModel = "ESCORT"
                        ElseIf POS7 = "6" Then
                            VINModel = "MUSTANG"
                        ElseIf POS7 = "7" Then
                            VINModel = "MUSTANG"
                        ElseIf POS7 = "8" Then
                            VINModel = "ESCORT"
                        ElseIf POS7 = "9" Then
                            VINModel = "TAURUS"
                        Else
                            VINModel = "UNKNOWN"
                        End If
                    ElseIf POS4 = "P" Or POS4 = "p" Then
                        VINModel = "ESCORT"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "T" Or POS5 = "t" Then
                    VINModel = "PROBE"
                ElseIf POS5 = "U" Or POS5 = "u" Then
                    VINModel = "EXPLORER"
                ElseIf POS5 = "X" Or POS5 = "x" Then
                    VINModel = "F-250"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "3"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "AEROSTAR"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "F-350"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    ' POS7 '7' yields the combined string ESCORT - TEMPO rather than a single
                    ' name; POS4 'C' and 'P' both give TEMPO regardless of POS7, and 'F' gives
                    ' FOCUS.
                    If POS4 = "B" Or POS4 = "b" Then
                        If POS7 = "0" Then
                            VINModel = "TAURUS"
                        ElseIf POS7 = "1" Then
                            VINModel = "ESCORT"
                        ElseIf POS7 = "3" Then
                            VINModel = "ESCORT"
                        ElseIf POS7 = "4" Then
                            VINModel = "ESCORT"
                        ElseIf POS7 = "6" Then
                            VINModel = "TEMPO"
                        ElseIf POS7 = "7" Then
                            VINModel = "ESCORT - TEMPO"
                        ElseIf POS7 = "9" Then
                            VINModel = "LTD"
                        Else
                            VINModel = "UNKNOWN"
                        End If
                    ElseIf POS4 = "C" Or POS4 = "c" Then
                        VINModel = "TEMPO"
                    ElseIf POS4 = "F" Or POS4 = "f" Then
                        VINModel = "FOCUS"
                    ElseIf POS4 = "P" Or POS4 = "p" Then
                        VINModel = "TEMPO"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS5 = "U" Or POS5 = "u" Then
                    VINModel = "EXPLORER"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "4"
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "AEROSTAR"
                ElseIf POS5 = "F" Or POS5 = "f" Then
                    VINModel = "F-450"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    ' Under POS6 '4', POS4 'B' needs POS7 (0 to 2 give MUSTANG, 3 gives CROWN
                    ' VICTORIA, 6 gives THUNDERBIRD), while 'C' and 'L' give MUSTANG outright.
                    If POS4 = "B" Or POS4 = "b" Then
                        If POS7 = "0" Then
                            VINModel = "MUSTANG"
                        ElseIf POS7 = "1" Then
                            VINModel = "MUSTANG"
                        ElseIf POS7 = "2" Then
                            VINModel = "MUSTANG"
                        ElseIf POS7 = "3" Then
                            VINModel = "CROWN VICTORIA"
                        ElseIf POS7 = "6" Then
                            VINModel = "THUNDERBIRD"
                        Else
                            VINModel = "UNKNOWN"
                        End If
                    ElseIf POS4 = "C" Or POS4 = "c" Then
                        VINModel = "MUSTANG"
                    ElseIf POS4 = "L" Or POS4 = "l" Then
                        VINModel = "MUSTANG"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "5"
                ' POS6 '5' has no POS4 or POS7 test: POS5 'A' is WINDSTAR and 'P' is TAURUS.
                If POS5 = "A" Or POS5 = "a" Then
                    VINModel = "WINDSTAR"
                ElseIf POS5 = "P" Or POS5 = "p" Then
                    VINModel = "TAURUS"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "6"
                If POS5 = "P" Or POS5 = "p" Then
                    ' POS4 is not read in this branch; POS7 0, 2 and 4 give THUNDERBIRD, and 5 and
                    ' 6 give CONTOUR.
                    If POS7 = "0" Then
                        VINModel = "THUNDERBIRD"
                    ElseIf POS7 = "2" Then
                        VINModel = "THUNDERBIRD"
                    ElseIf POS7 = "4" Then
                        VINModel = "THUNDERBIRD"
                    ElseIf POS7 = "5" Then
                        VINModel = "CONTOUR"
                    ElseIf POS7 = "6" Then
                        VINModel = "CONTOUR"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "7"
                ' POS6 '7' and '9' decide on POS5 alone, with only 'P' accepted for '7'.
                If POS5 = "P" Or POS5 = "p" Then
                    VINModel = "CROWN VICTORIA"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "9"
                If POS5 = "P" Or POS5 = "p" Then
                    VINModel = "ESCORT"
                ElseIf POS5 = "U" Or POS5 = "u" Then
                    VINModel = "ESCAPE"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' Catches POS6 '8' and any non-digit, so an unexpected character never leaves VINModel
            ' unassigned.
            Case Else
                VINModel = "UNKNOWN"

        End Select

    End Sub

    ''' <summary>
    ''' Selects on POS5 first, then POS6, then POS7, which is a different order from the Ford
    ''' routine. For example, POS5 'M', POS6 '9', POS7 '3' gives MARK VII, while POS7 '1' on the
    ''' same path gives MARK VIII.
    ''' </summary>
    Private Sub GetLincoln_Secondary(ByVal POS4 As Char,
                                     ByVal POS5 As Char,
                                     ByVal POS6 As Char,
                                     ByVal POS7 As Char,
                                     ByVal POS8 As Char,
                                     ByRef VINModel As String)

        Select Case POS5
            Case "M", "m"
                ' Under POS5 'M', only POS6 '8' and '9' have rules; for '8', POS7 separates TOWN
                ' CAR (1, 2 and 8) from LS (6 and 7).
                If POS6 = "8" Then
                    If POS7 = "1" Then
                        VINModel = "TOWN CAR"
                    ElseIf POS7 = "2" Then
                        VINModel = "TOWN CAR"
                    ElseIf POS7 = "6" Then
                        VINModel = "LS"
                    ElseIf POS7 = "7" Then
                        VINModel = "LS"
                    ElseIf POS7 = "8" Then
                        VINModel = "TOWN CAR"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS6 = "9" Then
                    ' For POS6 '9', POS7 '1' gives MARK VIII and '3' gives MARK VII, while '7' and
                    ' '8' both give CONTINENTAL.
                    If POS7 = "1" Then
                        VINModel = "MARK VIII"
                    ElseIf POS7 = "3" Then
                        VINModel = "MARK VII"
                    ElseIf POS7 = "7" Then
                        VINModel = "CONTINENTAL"
                    ElseIf POS7 = "8" Then
                        VINModel = "CONTINENTAL"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "P", "p"
                ' POS5 'P' recognises only POS6 '9'; within it, POS7 6 and 9 both give TOWN CAR
                ' and 8 gives the combined MARK V - VI.
                If POS6 = "9" Then
                    If POS7 = "6" Then
                        VINModel = "TOWN CAR"
                    ElseIf POS7 = "7" Then
                        VINModel = "CONTINENTAL"
                    ElseIf POS7 = "8" Then
                        VINModel = "MARK V - VI"
                    ElseIf POS7 = "9" Then
                        VINModel = "TOWN CAR"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "U", "u"
                ' POS5 'U' needs only POS6 '2' for NAVIGATOR, and POS7 is not read.
                If POS6 = "2" Then
                    VINModel = "NAVIGATOR"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' Any POS5 other than M, P or U yields UNKNOWN without looking at the later
            ' characters.
            Case Else
                VINModel = "UNKNOWN"

        End Select

    End Sub

End Module
