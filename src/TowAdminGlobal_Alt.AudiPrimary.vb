' Decodes Audi model and body-style text from single VIN character positions and returns the
' results through ByRef arguments instead of a return value. The lookup first tries the
' two-character key formed by positions seven and eight. If that key is not listed, it uses a
' three-character key that puts position four in front, and a few of those keys also consult the
' caller's year string. Option Compare Text makes every Select Case string comparison here
' text-based and case-insensitive. Lowercase VIN characters therefore match the uppercase keys,
' and year ranges are compared character by character rather than numerically.
Option Compare Text

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Callers read MyModel, MyBody and the two flags after the call, while MyYear is only read.
    ''' MyYear must not be Nothing when a year-dependent key is reached, because its ToString call
    ''' would then throw a NullReferenceException.
    ''' </summary>
    Private Sub GetAUDI_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

        ' Both flags start True and stay True for every matched key; only the final unmatched
        ' branch clears them, so the two always agree.
        ModelIsOk = True
        BodyIsOK = True
        ' The two-character keys are tested first, so a VIN whose positions seven and eight are 44
        ' or 4C gets that series whatever position four holds, and its body is left blank.
        Select Case POS7 & POS8
            Case "44"
                MyModel = "500 SERIES"
                MyBody = ""
            Case "4C"
                MyModel = "V8 SERIES"
                MyBody = ""
            Case Else

                ' Concatenating the three Char values yields a string key; for example, positions
                ' four, seven and eight of B, 4 and F give B4F, which selects A6 S-LINE with a
                ' sedan body.
                Select Case POS4 & POS7 & POS8
                    Case "A4F"
                        MyModel = "A6"
                        MyBody = "4 DR SEDAN"
                    Case "A8E"
                        MyModel = "A4  CAB"
                        MyBody = "2 DR"
                    Case "A8H"
                        MyModel = "A4"
                        MyBody = "4 DR SEDAN"
                    Case "B4B"
                        MyModel = "A6"
                        MyBody = "4 DR SEDAN"
                    Case "B4F"
                        MyModel = "A6 S-LINE"
                        MyBody = "4 DR SEDAN"
                    Case "B8E"
                        MyModel = "A4 S-LINE"
                        MyBody = "4 DR SEDAN"
                    Case "B8H"
                        MyModel = "A4 CAB S-LINE"
                        MyBody = "2 DR"
                    Case "C4B"
                        MyModel = "A6 QUAT S-LINE"
                        MyBody = "4 DR SEDAN"
                    Case "C4F"
                        MyModel = "A6 QUAT S-LINE"
                        MyBody = "4 DR SEDAN"
                    Case "D4B"
                        MyModel = "A6 QUAT"
                        MyBody = "4 DR SEDAN"
                    Case "D4F"
                        MyModel = "A6 QUAT"
                        MyBody = "4 DR SEDAN"
                    Case "D8E"
                        MyModel = "A4"
                        MyBody = "4 DR SEDAN"
                    Case "D8H"
                        MyModel = "A4 CAB"
                        MyBody = "2 DR"
                    Case "E4B"
                        MyModel = "A6 QUAT"
                        MyBody = "4 DR SEDAN"
                    Case "E4F"
                        MyModel = "A6 QUAT S-LINE"
                        MyBody = "4 DR SEDAN"
                    Case "E8E"
                        MyModel = "A4 QUAT S-LINE"
                        MyBody = "4 DR"
                    Case "E8H"
                        MyModel = "A4 CAB S-LINE"
                        MyBody = "4 DR"
                    Case "F4D"
                        MyModel = "A8 4.2 QUAT"
                        MyBody = "4 DR SEDAN"
                    Case "G4D"
                        MyModel = "S8"
                        MyBody = "4 DR SEDAN"
                    Case "G8E"
                        MyModel = "S4"
                        MyBody = "4 DR SEDAN"
                    Case "H8E"
                        MyModel = "A4 AVANT"
                        MyBody = "4 DR WAGON"
                    Case "H8P"
                        MyModel = "A3"
                        MyBody = "4 DR WAGON"
                    Case "J4B"
                        MyModel = "A6"
                        MyBody = "4 DR SEDAN"
                    Case "J4F"
                        MyModel = "A6"
                        MyBody = "4 DR SEDAN"
                    Case "J8E"
                        MyModel = "A4"
                        MyBody = "4 DR SEDAN"
                    Case "K4B"
                        MyModel = "A6 AVANT QUAT"
                        MyBody = "4 DR WAGON"
                    Case "K4F"
                        MyModel = "A6 AVANT QUAT"
                        MyBody = "4 DR WAGON"
                    Case "K8E"
                        MyModel = "A4 AVANT QUAT"
                        MyBody = "4 DR WAGON"
                    Case "L4B"
                        ' Year ranges compare as text, not as numbers. 2010 misses 1982 To 1999
                        ' and 82 To 99 but falls inside 2002 To 2020, giving the sedan, while 1985
                        ' matches the first range and gives the wagon. Because the ordering is
                        ' lexical, a year such as 1975 also lands in 02 To 20, since it sorts
                        ' after 02 and before 20.
                        Select Case MyYear.ToString
                            Case "1982" To "1999", "2000", "2001", "00", "01", "82" To "99"
                                MyModel = "A6 AVANT QUAT"
                                MyBody = "4 DR WAGON"
                            Case "2002" To "2020", "02" To "20"
                                MyModel = "A6 QUAT"
                                MyBody = "4 DR SEDAN"

                            ' This fallback yields the same sedan result as the preceding branch,
                            ' so only years matched by the first Case produce the wagon.
                            Case Else
                                MyModel = "A6 QUAT"
                                MyBody = "4 DR SEDAN"
                        End Select
                    Case "L4E"
                        MyModel = "A8"
                        MyBody = "4 DR SEDAN"
                    Case "L4F"
                        MyModel = "A6 QUAT"
                        MyBody = "4 DR SEDAN"
                    Case "L8E"
                        MyModel = "A4 QUAT"
                        MyBody = "4 DR SEDAN"
                    Case "M4B"
                        ' Only exact year strings in either four- or two-digit form pick a
                        ' specific model here; any other year gets the combined A6 / S6 label with
                        ' a generic four-door body.
                        Select Case MyYear.ToString
                            Case "2002", "02"
                                MyModel = "S6 AVANT QUAT"
                                MyBody = "4 DR WAGON"
                            Case "2003", "2004", "03", "04"
                                MyModel = "A6 4.2"
                                MyBody = "4 DR SEDAN"
                            Case "2005", "05"
                                MyModel = "A6"
                                MyBody = "4 DR SEDAN"
                            Case Else
                                MyModel = "A6 / S6"
                                MyBody = "4 DR"
                        End Select
                    Case "M4D"
                        MyModel = "A8 L 4.2 QUAT"
                        MyBody = "4 DR SEDAN"
                    Case "M4E"
                        MyModel = "A8 L"
                        MyBody = "4 DR SEDAN"
                    Case "M4F"
                        ' For this key the year changes only the model name, between A6 and A6
                        ' 4.2; the body is a sedan in every branch.
                        Select Case MyYear.ToString
                            Case "2005", "05"
                                MyModel = "A6"
                                MyBody = "4 DR SEDAN"
                            Case "2004", "04"
                                MyModel = "A6 4.2"
                                MyBody = "4 DR SEDAN"
                            Case Else
                                MyModel = "A6"
                                MyBody = "4 DR SEDAN"
                        End Select
                    Case "M8P"
                        MyModel = "A3 SPORT"
                        MyBody = "4 DR WAGON"
                    Case "N8P"
                        MyModel = "A3 PREMIUM"
                        MyBody = "4 DR WAGON"
                    Case "P4B"
                        ' 2005 or 05 yields A6 QUAT, 2004 or 04 yields RS6, and any other year
                        ' gets a combined A6 / RS6 label, always with a sedan body.
                        Select Case MyYear.ToString
                            Case "2005", "05"
                                MyModel = "A6 QUAT"
                                MyBody = "4 DR SEDAN"
                            Case "2004", "04"
                                MyModel = "RS6"
                                MyBody = "4 DR SEDAN"
                            Case Else
                                MyModel = "A6 / RS6"
                                MyBody = "4 DR SEDAN"
                        End Select
                    Case "P4F"
                        MyModel = "A6"
                        MyBody = "4 DR SEDAN"
                    Case "P8E"
                        MyModel = "S4"
                        MyBody = "4 DR SEDAN"
                    Case "R8D"
                        MyModel = "S4 AVANT"
                        MyBody = "4 DR SEDAN"
                    Case "R8H"
                        MyModel = "S4 CAB QUAT"
                        MyBody = "2 DR"
                    Case "S8E"
                        MyModel = "A4 AVANT S-LINE"
                        MyBody = "4 DR WAGON"
                    Case "S8N"
                        MyModel = "TT COUPE"
                        MyBody = "2 DR"
                    Case "T8E"
                        MyModel = "A4 AVANT"
                        MyBody = "4 DR WAGON"
                    Case "T8N"
                        MyModel = "TT ROADSTER"
                        MyBody = "2 DR"
                    Case "U8E"
                        MyModel = "S4 AVANT"
                        MyBody = "4 DR WAGON"
                    Case "U8N"
                        MyModel = "TT ROADSTER"
                        MyBody = "2 DR"
                    Case "V4B"
                        MyModel = "A6 AVANT QUAT"
                        MyBody = "4 DR WAGON"
                    Case "V4F"
                        MyModel = "A6 AVANT QUAT"
                        MyBody = "4 DR WAGON"
                    Case "V8E"
                        MyModel = "A4 AVANT QUAT"
                        MyBody = "4 DR WAGON"
                    Case "W8N"
                        MyModel = "TT COUPE"
                        MyBody = "2 DR"
                    Case "X4B"
                        MyModel = "S6 AVANT"
                        MyBody = "4 DR WAGON"
                    Case "X8D"
                        MyModel = "S4 AVANT"
                        MyBody = "4 DR WAGON"
                    Case "X8E"
                        MyModel = "S4 AVANT"
                        MyBody = "4 DR WAGON"
                    Case "Y4B"
                        MyModel = "QUATTRO"
                        MyBody = "4 DR WAGON"
                    Case "Z4B"
                        MyModel = "A6 4.2"
                        MyBody = "4 DR SEDAN"

                    ' Any three-character key not listed lands here. Setting both flags False and
                    ' the model to UNKNOWN is how the caller learns that the decode failed, and
                    ' the body is cleared as well.
                    Case Else
                        ModelIsOk = False
                        BodyIsOK = False
                        MyModel = "UNKNOWN"
                        MyBody = ""

                End Select
        End Select

    End Sub

End Module
