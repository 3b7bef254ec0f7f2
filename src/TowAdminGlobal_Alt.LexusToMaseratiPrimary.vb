' Turns position characters from a vehicle code, plus the year string for one routine, into model
' and body text, returned through ByRef parameters. There are five routines. Each one sets
' ModelIsOk and BodyIsOK to True, then uses Select Case on its key characters, and a key that
' matches no case clears the matching flag. Option Compare Text makes all of these string matches
' ignore case, so "c" matches "C", and it makes the year ranges compare as text.
Option Compare Text

Partial Module TowAdminGlobal_Alt
    ''' <summary>
    ''' The model comes from POS8, or from POS8 and the year. The body is chosen separately, so the
    ''' two flags can differ. For example, POS8 "G", POS4 "B" and MyYear "2005" give ES330 and 4 DR
    ''' SEDAN. MyMake is never written.
    ''' </summary>
    Private Sub GetLEXS_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

        ' Both flags start True and only the fallback branches clear them, so callers can treat
        ' them as success indicators.
        ModelIsOk = True
        BodyIsOK = True

        Select Case POS8.ToString
            Case "2"
                ' Both four-digit and two-digit year forms are matched. Any other year, including
                ' an empty string, falls to IS300.
                Select Case MyYear.ToString
                    Case "2006", "06"
                        MyModel = "IS250 / IS350"
                    Case Else
                        MyModel = "IS300"
                End Select

            Case "C"
                MyModel = "SC300"
            Case "F"
                MyModel = "LS430"
            Case "G"
                Select Case MyYear.ToString
                    ' These ranges compare strings: "2005" sorts between "2004" and "2006", and
                    ' "05" sorts between "04" and "06".
                    Case "2004" To "2006", "04" To "06"
                        MyModel = "ES330"
                    Case Else
                        MyModel = "ES300"
                End Select

            Case "S"
                MyModel = "GS300 / GS430"
            Case "U"
                Select Case MyYear.ToString
                    Case "2004" To "2006", "04" To "06"
                        MyModel = "RX330 / RX400h"
                    Case Else
                        MyModel = "RX300"
                End Select

            Case "W"
                MyModel = "LX470"
            Case "X"
                MyModel = "GX470"
            Case "Y"
                MyModel = "SC430"
            Case "Z"
                MyModel = "SC300"

            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select

        ' Body is decided after the model. POS8 "X" always gives a wagon, whatever POS4 holds;
        ' otherwise POS4 picks the body.
        Select Case POS8.ToString
            Case "X"
                MyBody = "5 DR WAGON"

            Case Else
                Select Case POS4.ToString
                    Case "B"
                        MyBody = "4 DR SEDAN"
                    Case "E"
                        ' For POS4 "E" the body also depends on the year. A year outside 2002 to
                        ' 2005 leaves BodyIsOK False and MyBody empty.
                        Select Case MyYear.ToString
                            Case "2002" To "2004", "02" To "04"
                                MyBody = "5 DR"
                            Case "2005", "05"
                                MyBody = "2 DR WAGON"
                            Case Else
                                BodyIsOK = False
                                MyBody = ""
                        End Select

                    Case "F"
                        MyBody = "2 DR CONV"
                    Case "G"
                        MyBody = "5 DR WAGON"
                    Case "H"
                        MyBody = "4 DR WAGON"
                    Case "C"
                        MyBody = "4 DR SEDAN"
                    Case Else
                        BodyIsOK = False
                        MyBody = ""
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Model and body are both keyed on POS5, POS6 and POS7 joined. For example, "U", "2" and "7"
    ''' make "U27", which gives NAVIGATOR and 4 DR MPV. An unmatched key clears both flags and both
    ''' texts together.
    ''' </summary>
    Private Sub GetLINC_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True

        Select Case (POS5 & POS6 & POS7).ToString
            Case "M81", "M82", "M83", "M84", "M85"
                MyModel = "TOWN CAR"
                MyBody = "4 DR SEDAN"
            Case "M86", "M87"
                MyModel = "LS"
                MyBody = "4 DR SEDAN"
            Case "M97"
                MyModel = "CONTINENTAL"
                MyBody = "4 DR SEDAN"
            Case "M88", "M89"
                MyModel = "TOWN CAR"
                MyBody = "4 DR SEDAN"
            Case "M26"
                MyModel = "ZEPHYR"
                MyBody = "4 DR SEDAN"
            Case "U27", "U28"
                MyModel = "NAVIGATOR"
                MyBody = "4 DR MPV"
            Case "U68", "U78", "U88"
                MyModel = "AVIATOR"
                MyBody = "4 DR MPV"
            Case "W05", "W06"
                MyModel = "BLACKWOOD"
                MyBody = "CREW CAB"
            Case "W16", "W18"
                MyModel = "MARK LT"
                MyBody = "PICKUP"
            Case Else
                ModelIsOk = False
                BodyIsOK = False
                MyModel = "UNKNOWN"
                MyBody = ""
        End Select
    End Sub

    Private Sub GetLNDR_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True

        ' The key is the two characters POS4 and POS5. For example, "T" and "K" make "TK", which
        ' gives DISCOVERY and 4 DR.
        Select Case (POS4 & POS5).ToString
            Case "AA", "AB", "AC", "AD", "AE", "AF", "AG"
                MyModel = "LR3"
                MyBody = "4 DR"
            Case "HV"
                MyModel = "RANGE ROVER"
                MyBody = "4 DR"
            Case "MA", "MB", "ME"
                MyModel = "RANGE ROVER"
                MyBody = "4 DR"
            ' These branches know the model but not the body. They clear BodyIsOK and leave MyBody
            ' as it came in, for the door-count step below.
            Case "MF", "MH"
                MyModel = "RANGE ROVER"
                BodyIsOK = False
            Case "MV"
                MyModel = "RANGE ROVER"
                MyBody = "4 DR"
            Case "NE", "NM", "NY"
                MyModel = "FREELANDER"
                BodyIsOK = False
            Case "PL", "PM", "PV"
                MyModel = "RANGE ROVER"
                MyBody = "4 DR"
            Case "SD", "SF", "SH"
                MyModel = "RANGE ROVER"
                MyBody = "4 DR"
            Case "TH", "TJ", "TK", "TL", "TM", "TN", "TP", "TR", "TW", "TY"
                MyModel = "DISCOVERY"
                MyBody = "4 DR"

            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
                BodyIsOK = False
                MyBody = ""
        End Select

        ' This step runs only when the model matched but the body did not, and it takes the door
        ' count from POS6. For example, key "NE" with POS6 "2" ends as FREELANDER with 5 DR. When
        ' the model is unknown this step is skipped and both flags stay False.
        If Not BodyIsOK Then
            If ModelIsOk = True Then
                BodyIsOK = True
                Select Case POS6.ToString
                    Case "1"
                        MyBody = "3 DR"
                    Case "2"
                        MyBody = "5 DR"
                    Case Else
                        BodyIsOK = False
                        MyBody = ""
                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only the model is resolved here. For example, POS6, POS7 and POS8 of "1", "1" and "1" form
    ''' "111", which gives ELISE.
    ''' </summary>
    Private Sub GetLOTU_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True

        'MODEL RESOLVED BY POSITIONS 6-7-8
        Select Case (POS6 & POS7 & POS8).ToString
            Case "082"
                MyModel = "ESPRIT TURBO"
            Case "111"
                MyModel = "ELISE"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select
        ' The body is cleared on every path, so BodyIsOK is False even when the model matched.
        BodyIsOK = False
        MyBody = ""

    End Sub

    ''' <summary>
    ''' Same pattern as the routine above but with a two-character key. POS6 "3" and POS7 "9" form
    ''' "39", which gives QUATTROPORTE. Any other pair gives UNKNOWN with ModelIsOk False.
    ''' </summary>
    Private Sub GetMASE_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True

        'MODEL RESOLVED BY POSITIONS 6-7
        Select Case (POS6 & POS7).ToString
            Case "18"
                MyModel = "SPYDER GT"
            Case "38"
                MyModel = "COUPE GT"
            Case "39"
                MyModel = "QUATTROPORTE"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select
        ' As in the routine above, the body is never resolved, so the caller always gets BodyIsOK
        ' False and an empty MyBody.
        BodyIsOK = False
        MyBody = ""
    End Sub

End Module
