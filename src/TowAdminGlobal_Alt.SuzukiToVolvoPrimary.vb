' Decodes model and body text from VIN characters for several manufacturers, with each routine
' taking positions four through eight and passing its results back through ByRef arguments. Each
' primary routine first sets both ok flags to True and then looks up one or more VIN characters in
' Select Case tables. On a miss it writes "UNKNOWN" for the model or an empty body and clears the
' matching flag, so the caller can tell which part was decoded. Only the two _MPV_ routines assign
' MyMake; the others leave it as the caller passed it. Option Compare Text makes these string
' comparisons ignore case, so a lower-case VIN letter matches the upper-case table entries.
Option Compare Text

Partial Module TowAdminGlobal_Alt

#Region "Vehicle Info From the VIN"

    ''' <summary>
    ''' Model and body are decoded separately, so either flag can end up False while the other stays
    ''' True; for example, a known model with an unlisted eighth character still returns its model
    ''' name.
    ''' </summary>
    Private Sub GetSUZI_Primary(ByVal WMI As String,
                                ByVal POS4 As Char,
                                ByVal POS5 As Char,
                                ByVal POS6 As Char,
                                ByVal POS7 As Char,
                                ByVal POS8 As Char,
                                ByRef MyMake As String,
                                ByRef MyModel As String,
                                ByRef MyBody As String,
                                ByRef MyYear As String,
                                ByRef ModelIsOk As Boolean,
                                ByRef BodyIsOK As Boolean)

        ' Both flags start True and are cleared only in the fallback branches, so the caller gets
        ' True only for values the tables actually matched.
        ModelIsOk = True
        BodyIsOK = True

        ' The model is chosen from the fourth character alone; two different letters, "A" and "T",
        ' both give SWIFT.
        Dim WP1 As String = POS4.ToString 'model
        Select Case WP1
            Case "R"
                MyModel = "AERIO"
            Case "A"
                MyModel = "SWIFT"
            Case "G"
                MyModel = "ESTEEM"
            Case "J"
                MyModel = "FORENZA"
            Case "T"
                MyModel = "SWIFT"
            Case "V"
                MyModel = "VERONA"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select

        ' The eighth character picks the body style, and for "H" the result also depends on the
        ' year the caller already put in MyYear.
        Dim WP2 As String = POS8.ToString 'body/engine size
        Select Case WP2
            Case "H"
                ' MyYear must already hold text, in either four-digit or two-digit form; "2001" or
                ' "01" gives a three-door hatch, 2002 and 2003 give a five-door hatch, and any
                ' other year leaves the body unresolved even though "H" was recognized.
                Dim WP3 As String = MyYear.ToString
                Select Case WP3
                    Case "2001", "01"
                        MyBody = "3 DR HATCH"
                    Case "2002", "2003", "02", "03"
                        MyBody = "5 DR HATCH"
                    Case Else
                        BodyIsOK = False
                        MyBody = ""
                End Select
            ' "S" and "W" map straight to a body regardless of year.
            Case "S"
                MyBody = "4 DR SEDAN"
            Case "W"
                MyBody = "4 DR WAGON"
            Case Else
                BodyIsOK = False
                MyBody = ""
        End Select

    End Sub

    ''' <summary>
    ''' Unlike the primary routine, this one decodes model and body together from one five-character
    ''' key, so a miss clears both flags at once.
    ''' </summary>
    Private Sub GetSUZI_MPV_Primary(ByVal WMI As String,
                                    ByVal POS4 As Char,
                                    ByVal POS5 As Char,
                                    ByVal POS6 As Char,
                                    ByVal POS7 As Char,
                                    ByVal POS8 As Char,
                                    ByRef MyMake As String,
                                    ByRef MyModel As String,
                                    ByRef MyBody As String,
                                    ByRef MyYear As String,
                                    ByRef ModelIsOk As Boolean,
                                    ByRef BodyIsOK As Boolean)

        ModelIsOk = True
        BodyIsOK = True

        ' The make is forced here, overwriting whatever the caller passed in MyMake.
        MyMake = "SUZI"
        ' The key is positions four through eight in order; for example, T, D, 9, 4, 1 builds
        ' "TD941", which maps to GRAND VITARA with a four-door body.
        Dim WP2 As String = (POS4 & POS5 & POS6 & POS7 & POS8).ToString
        Select Case WP2
            Case "TA03C"
                MyModel = "VITARA"
                MyBody = "2 DR"
            Case "TC03C"
                MyModel = "VITARA"
                MyBody = "2 DR"
            Case "TD52V"
                MyModel = "VITARA"
                MyBody = "4 DR"
            Case "TE52V"
                MyModel = "VITARA"
                MyBody = "4 DR"
            Case "TA52C"
                MyModel = "VITARA"
                MyBody = "4 DR"
            Case "TC52C"
                MyModel = "VITARA"
                MyBody = "2 DR"
            Case "TD62V"
                MyModel = "GRAND VITARA"
                MyBody = "4 DR"
            Case "TE62V"
                MyModel = "GRAND VITARA"
                MyBody = "4 DR"
            Case "TX92V"
                MyModel = "XL7"
                MyBody = "4 DR"
            Case "TY92V"
                MyModel = "XL7"
                MyBody = "4 DR"
            Case "TD941"
                MyModel = "GRAND VITARA"
                MyBody = "4 DR"
            Case "TD943"
                MyModel = "GRAND VITARA"
                MyBody = "4 DR"
            Case "TD944"
                MyModel = "GRAND VITARA"
                MyBody = "4 DR"
            Case "TD945"
                MyModel = "GRAND VITARA"
                MyBody = "4 DR"
            Case "TD947"
                MyModel = "GRAND VITARA"
                MyBody = "4 DR"
            Case "TE941"
                MyModel = "GRAND VITARA"
                MyBody = "4 DR"
            Case "TE943"
                MyModel = "GRAND VITARA"
                MyBody = "4 DR"
            Case "TE944"
                MyModel = "GRAND VITARA"
                MyBody = "4 DR"
            Case "TE947"
                MyModel = "GRAND VITARA"
                MyBody = "4 DR"
            ' Any key not listed, including one differing in a single digit such as "TE945", falls
            ' here and reports both model and body as unknown.
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
                BodyIsOK = False
                MyBody = ""
        End Select

    End Sub

    ''' <summary>
    ''' The lookup runs from most specific to least specific: first a three-character key, then two
    ''' characters, then the eighth character alone, and each stage is tried only when the previous
    ''' one found no match.
    ''' </summary>
    Private Sub GetTOYT_Primary(ByVal WMI As String,
                                ByVal POS4 As Char,
                                ByVal POS5 As Char,
                                ByVal POS6 As Char,
                                ByVal POS7 As Char,
                                ByVal POS8 As Char,
                                ByRef MyMake As String,
                                ByRef MyModel As String,
                                ByRef MyBody As String,
                                ByRef MyYear As String,
                                ByRef ModelIsOk As Boolean,
                                ByRef BodyIsOK As Boolean)

        ModelIsOk = True
        BodyIsOK = True

        ' The key is built in the order eighth, sixth, fourth; with POS8 "E", POS6 "3" and POS4
        ' "B" it becomes "E3B", which gives COROLLA.
        Dim WP1 As String = (POS8 & POS6 & POS4).ToString
        Select Case WP1
            Case "E3B"
                MyModel = "COROLLA"
                MyBody = ""
            Case "E3K"
                MyModel = "MATRIX"
                MyBody = ""
            Case "E3L"
                MyModel = "MATRIX"
                MyBody = ""
            Case Else

                ' This stage ignores the fourth character; for example, POS8 "E" with POS6 "1"
                ' gives COROLLA whatever POS4 holds, while "E3" with an unlisted fourth character
                ' is not in this table and falls through.
                Dim WP2 As String = (POS8 & POS6).ToString
                Select Case WP2
                    Case "A2"
                        MyModel = "HIGHLANDER"
                        MyBody = "4 DR WAGON"
                    Case "A3"
                        MyModel = "SEQUOIA"
                        MyBody = "5 DR WAGON"
                    Case "A4"
                        MyModel = "SEQUOIA"
                        MyBody = "5 DR WAGON"
                    Case "E1"
                        MyModel = "COROLLA"
                        MyBody = ""
                    Case "E2"
                        MyModel = "COROLLA"
                        MyBody = ""
                    Case Else

                        ' This last stage uses only the eighth character, so a key such as "E3X"
                        ' reaches here as "E" and, since "E" is not listed, ends as unknown.
                        Dim WP3 As String = POS8.ToString
                        Select Case WP3
                            Case "0"
                                MyModel = "MR2 SPYDER"
                                MyBody = ""
                            Case "1"
                                MyModel = "TUNDRA"
                                MyBody = ""
                            Case "3"
                                MyModel = "ECHO"
                                MyBody = ""
                            Case "B"
                                MyModel = "AVALON"
                                MyBody = ""
                            Case "C"
                                MyModel = "SIENNA"
                                MyBody = "5 DR WAGON"
                            Case "J"
                                MyModel = "LAND CRUISER"
                                MyBody = "4 DR WAGON"
                            Case "K"
                                MyModel = "CAMRY"
                                MyBody = ""
                            Case "N"
                                MyModel = "TACOMA"
                                MyBody = "PICKUP"
                            Case "P"
                                MyModel = "SOLARA"
                                MyBody = ""
                            Case "R"
                                MyModel = "4RUNNER"
                                MyBody = "5 DR WAGON"
                            Case "T"
                                MyModel = "CELICA"
                                MyBody = ""
                            Case "U"
                                MyModel = "PRIUS"
                                MyBody = ""
                            Case "V"
                                MyModel = "RAV4"
                                MyBody = "4 DR WAGON"
                            ' Only a miss at all three stages clears the flags; many matched
                            ' models still leave MyBody empty while BodyIsOK stays True.
                            Case Else
                                ModelIsOk = False
                                MyModel = "UNKNOWN"
                                BodyIsOK = False
                                MyBody = ""
                        End Select

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Only the model is decoded here, from the seventh and eighth characters; the body is always
    ''' reported as unresolved.
    ''' </summary>
    Private Sub GetVOLK_Primary(ByVal WMI As String,
                                ByVal POS4 As Char,
                                ByVal POS5 As Char,
                                ByVal POS6 As Char,
                                ByVal POS7 As Char,
                                ByVal POS8 As Char,
                                ByRef MyMake As String,
                                ByRef MyModel As String,
                                ByRef MyBody As String,
                                ByRef MyYear As String,
                                ByRef ModelIsOk As Boolean,
                                ByRef BodyIsOK As Boolean)

        ModelIsOk = True
        BodyIsOK = True

        ' For example, POS7 "1" and POS8 "J" form "1J", which gives "GOLF / GTI / JETTA"; several
        ' keys share a model name, such as "1C" and "1Y" for BEETLE.
        Dim WP1 As String = (POS7 & POS8).ToString
        Select Case WP1
            Case "1C"
                MyModel = "BEETLE"
            Case "1V"
                MyModel = "CABRIO"
            Case "1J"
                MyModel = "GOLF / GTI / JETTA"
            Case "1Y"
                MyModel = "BEETLE"
            Case "3B"
                MyModel = "PASSAT"
            Case "9M"
                MyModel = "JETTA"
            Case "1K"
                MyModel = "GOLF / GTI / JETTA"
            Case "3C"
                MyModel = "PASSAT"
            Case "3D"
                MyModel = "PHAETON"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select

        ' This runs after every branch, so BodyIsOK always returns False and MyBody always returns
        ' empty from this routine, even when the model matched.
        BodyIsOK = False
        MyBody = ""

    End Sub

    ''' <summary>
    ''' Model and body come from the same two-character key, so the two flags always end with the
    ''' same value.
    ''' </summary>
    Private Sub GetVOLK_MPV_Primary(ByVal WMI As String,
                                    ByVal POS4 As Char,
                                    ByVal POS5 As Char,
                                    ByVal POS6 As Char,
                                    ByVal POS7 As Char,
                                    ByVal POS8 As Char,
                                    ByRef MyMake As String,
                                    ByRef MyModel As String,
                                    ByRef MyBody As String,
                                    ByRef MyYear As String,
                                    ByRef ModelIsOk As Boolean,
                                    ByRef BodyIsOK As Boolean)

        ModelIsOk = True
        BodyIsOK = True

        ' The make is forced here, replacing the caller's value before the lookup.
        MyMake = "VOLK"
        ' For example, POS7 "7" and POS8 "L" give "7L", which maps to TOUAREG with a four-door
        ' body; the key "70" uses the digit zero, not the letter O.
        Dim WP1 As String = (POS7 & POS8).ToString
        Select Case WP1
            Case "70"
                MyModel = "EUROVAN"
                MyBody = "3 DR"
            Case "7L"
                MyModel = "TOUAREG"
                MyBody = "4 DR"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
                BodyIsOK = False
                MyBody = ""
        End Select

    End Sub

    ''' <summary>
    ''' The model is read from the fourth character only, and several letters return combined names
    ''' such as "V70 / XC70" where one character does not single out a model.
    ''' </summary>
    Private Sub GetVOLV_Primary(ByVal WMI As String,
                                ByVal POS4 As Char,
                                ByVal POS5 As Char,
                                ByVal POS6 As Char,
                                ByVal POS7 As Char,
                                ByVal POS8 As Char,
                                ByRef MyMake As String,
                                ByRef MyModel As String,
                                ByRef MyBody As String,
                                ByRef MyYear As String,
                                ByRef ModelIsOk As Boolean,
                                ByRef BodyIsOK As Boolean)

        ModelIsOk = True
        BodyIsOK = True

        ' Letters not in the table, for example "A", set ModelIsOk False and give "UNKNOWN".
        Dim WP1 As String = POS4.ToString
        Select Case WP1
            Case "C"
                MyModel = "XC90"
            Case "N"
                MyModel = "C70"
            Case "R"
                MyModel = "S60"
            Case "S"
                MyModel = "V70 / XC70"
            Case "T"
                MyModel = "S80"
            Case "V"
                MyModel = "S40 / V40"
            Case "M"
                MyModel = "C70 / S40 / V50"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select

        ' As in the routine above, the body is never decoded, so BodyIsOK is cleared after every
        ' model lookup, whether it matched or not.
        BodyIsOK = False
        MyBody = ""

    End Sub

#End Region

#Region "Potential program for later VIN Models"
    Private Sub SPACE_TWO()

    End Sub
#End Region

#Region "Extreme Special Cases"
    'done only in rare situations
    Private Sub GetBuick_Secondary(ByVal POS4 As Char,
                                   ByVal POS5 As Char,
                                   ByVal POS6 As Char,
                                   ByVal POS7 As Char,
                                   ByVal POS8 As Char,
                                   ByRef VINModel As String)

        ' The fifth character is turned into a one-character string so it can be compared against
        ' letters; both cases are listed explicitly in each test.
        Dim WP2 As String = POS5
        ' The fourth character picks a group, and the fifth narrows it to a model; for example,
        ' "C" then "U" gives PARK AVENUE ULTRA, while "C" then "W" gives PARK AVENUE.
        Select Case POS4
            Case "A"c, "a"c
                If WP2 = "B" Or WP2 = "b" Then
                    VINModel = "SKYLARK"
                ElseIf WP2 = "G" Or WP2 = "g" Then
                    VINModel = "CENTURY"
                ElseIf WP2 = "H" Or WP2 = "h" Then
                    VINModel = "CENTURY"
                ElseIf WP2 = "L" Or WP2 = "l" Then
                    VINModel = "CENTURY"
                ElseIf WP2 = "M" Or WP2 = "m" Then
                    VINModel = "REGAL"
                ElseIf WP2 = "P" Or WP2 = "p" Then
                    VINModel = "LE SABRE"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "G"c, "g"c
                If WP2 = "M" Or WP2 = "m" Then
                    VINModel = "REGAL"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "N"c, "n"c
                If WP2 = "J" Or WP2 = "j" Then
                    VINModel = "SKYLARK"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "W"c, "w"c
                If WP2 = "D" Or WP2 = "d" Then
                    VINModel = "REGAL"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "C"c, "c"c
                If WP2 = "W" Or WP2 = "w" Then
                    VINModel = "PARK AVENUE"
                ElseIf WP2 = "U" Or WP2 = "u" Then
                    VINModel = "PARK AVENUE ULTRA"
                Else
                    VINModel = "UNKNOWN"
                End If
            Case "H"c, "h"c
                If WP2 = "P" Or WP2 = "p" Then
                    VINModel = "LE SABRE"
                ElseIf WP2 = "R" Or WP2 = "r" Then
                    VINModel = "LE SABRE LIMITED"
                Else
                    VINModel = "UNKNOWN"
                End If
            ' This routine returns no ok flags, so the caller can only spot a miss by the literal
            ' text "UNKNOWN", which every unmatched pair of characters produces.
            Case Else
                VINModel = "UNKNOWN"
        End Select


    End Sub
#End Region

End Module
