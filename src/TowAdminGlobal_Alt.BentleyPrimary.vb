' Decodes a Bentley vehicle's model and body style from the fourth and fifth identification
' characters. For three of the codes, it also uses the year string already held in MyYear. Results
' are written back through the ByRef arguments. Both validity flags start True and are cleared
' only when no code matches. Text comparison mode makes every Case test, including the string
' ranges, textual and case-insensitive, so "c" matches like "C".
Option Compare Text

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' MyYear is read here, not set, so it must hold a year string before the call, because calling
    ''' ToString on Nothing would throw.
    ''' </summary>
    Private Sub GetBENT_Primary(WMI As String, POS4 As Char, POS5 As Char, POS6 As Char, POS7 As Char, POS8 As Char,
                                ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String,
                                ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

        ModelIsOk = True
        BodyIsOK = True
        Dim CheckModel As String = POS4.ToString
        ' A single-character match on POS4 is checked before the two-character table, so POS5 is
        ' never looked at when POS4 is C or B.
        Select Case CheckModel
            Case "C"
                MyModel = "CONTINENTAL GT"
                MyBody = "2 DR"
            Case "B"
                MyModel = "CONTINENTAL FLYING SPUR"
                MyBody = ""
            Case Else
                ' The two Chars are joined into a two-character key; for example, POS4 L and POS5
                ' C give LC.
                Select Case (POS4 & POS5).ToString
                    Case "AL"
                        MyModel = "ARMOURED ARNAGE 250"
                        MyBody = ""
                    Case "AM"
                        MyModel = "ARMOURED ARNAGE 450"
                        MyBody = ""
                    Case "AN"
                        MyModel = "ARMOURED ARNAGE 728"
                        MyBody = ""
                    Case "LC"
                        ' Year ranges compare strings, not numbers: 2010 falls within 2003 To 2020
                        ' because it sorts between them. A four-digit year never lands in a
                        ' two-digit range such as 00 To 02, since its first character already
                        ' sorts past 0.
                        Select Case MyYear.ToString
                            Case "2003" To "2020", "03" To "09", "10" To "19", "20"
                                MyModel = "ARNAGE R"
                                MyBody = ""
                            Case "1982" To "2002", "00" To "02", "82" To "99"
                                MyModel = "ARNAGE RED LABEL"
                                MyBody = "4 DR"
                            Case Else
                                MyModel = "ARNAGE"
                                MyBody = ""
                        End Select
                    Case "LE"
                        Select Case MyYear.ToString
                            Case "1982" To "1999", "2000" To "2002", "00" To "02", "82" To "99"
                                MyModel = "ARNAGE LWB"
                                MyBody = "4 DR"
                            Case "2003" To "2020", "03" To "20"
                                MyModel = "ARNAGE RL"
                                MyBody = ""
                            Case Else
                                MyModel = "ARNAGE"
                                MyBody = ""
                        End Select
                    Case "LF"
                        Select Case MyYear.ToString
                            ' The first matching Case wins, so year 03 gives BLACK LABEL here even
                            ' though the next range also contains it.
                            Case "1982" To "2002", "00" To "03", "82" To "99"
                                MyModel = "ARNAGE BLACK LABEL"
                                MyBody = ""
                            Case "2003" To "2020", "03" To "20"
                                MyModel = "ARNAGE T"
                                MyBody = ""
                            Case Else
                                MyModel = "ARNAGE"
                                MyBody = ""
                        End Select
                    Case "LL"
                        MyModel = "ARNAGE 250"
                        MyBody = ""
                    Case "LM"
                        MyModel = "ARNAGE 450"
                        MyBody = ""
                    Case "LN"
                        MyModel = "ARNAGE 728"
                        MyBody = ""
                    Case "HE"
                        MyModel = "LIMOUSINE"
                        MyBody = ""
                    Case "ZB"
                        MyModel = "CONTINENTAL R"
                        MyBody = "2 DR"
                    Case "ZK"
                        MyModel = "AZURE"
                        MyBody = "2 DR"
                    Case "ZU"
                        MyModel = "CONTINENTAL T"
                        MyBody = "2 DR"
                    ' Any pair not listed above clears both flags and reports UNKNOWN with an
                    ' empty body.
                    Case Else
                        ModelIsOk = False
                        BodyIsOK = False
                        MyModel = "UNKNOWN"
                        MyBody = ""
                End Select
        End Select
    End Sub

End Module
