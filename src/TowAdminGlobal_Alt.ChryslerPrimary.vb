' Maps the character codes of a vehicle identification string to a model name and a body style,
' with one routine for passenger cars and one for multi-purpose vehicles. Both follow the same
' path: they set both success flags, pick a model from the fifth character or the fifth and sixth
' together, then pick a body from the seventh. Results go back to the caller only through the
' ByRef parameters. Option Compare Text makes every string Case below match without regard to
' letter case, and makes year ranges compare as text in character order.
Option Compare Text

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Decodes a passenger car. MyMake is never assigned here, so the caller's value comes back
    ''' unchanged. MyYear is read only for codes that depend on the year, and it must not be Nothing
    ''' when one of those branches calls ToString on it.
    ''' </summary>
    Private Sub GetCHRY_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ' Both flags start True and are cleared only in the Else branches that fail to match, so
        ' any value the caller passed in is overwritten on every call.
        ModelIsOk = True
        BodyIsOK = True

        Select Case POS5.ToString
            ' The one-character matches for E, L and S are tried only after the two-character
            ' codes below. The inner Select is reached only through Case Else.
            Case "V"
                ' A fifth character of V settles the model at once, whatever the sixth character
                ' and the year are.
                MyModel = "NEON"
            Case Else
                ' Joining the two Chars gives a two-character string. Because of Option Compare
                ' Text, a lowercase "a4" matches "A4".
                Select Case (POS5 & POS6).ToString
                    Case "A4" '2004-2005
                        Select Case MyYear.ToString
                            ' These ranges compare text, not numbers. "2003" falls between "2000"
                            ' and "2006" character by character and matches, while "2007" comes
                            ' after "2006" and falls to Case Else. Both four-digit and two-digit
                            ' years are accepted.
                            Case "1999", "2000" To "2006", "99", "00" To "06"
                                MyModel = "300"
                            Case Else
                                ' A code that is recognised but has an out-of-range year leaves
                                ' MyModel empty. An unrecognised code sets it to "UNKNOWN"
                                ' instead, so callers can tell the two failures apart.
                                ModelIsOk = False
                                MyModel = ""
                        End Select
                    Case "A5"
                        Select Case MyYear.ToString
                            Case "1999", "2000" To "2006", "99", "00" To "06"
                                MyModel = "300"
                            Case Else
                                ModelIsOk = False
                                MyModel = ""
                        End Select
                    Case "A6"
                        Select Case MyYear.ToString
                            Case "1999", "2000" To "2006", "99", "00" To "06"
                                MyModel = "300C"
                            Case Else
                                ModelIsOk = False
                                MyModel = ""
                        End Select
                    Case "A7"
                        Select Case MyYear.ToString
                            Case "1999", "2000" To "2006", "99", "00" To "06"
                                MyModel = "300C SRT8"
                            Case Else
                                ModelIsOk = False
                                MyModel = ""
                        End Select
                    Case "AB"
                        Select Case MyYear.ToString
                            Case "1999", "2000" To "2006", "99", "00" To "06"
                                MyModel = "300"
                            Case Else
                                ModelIsOk = False
                                MyModel = ""
                        End Select
                    Case "AE"
                        Select Case MyYear.ToString
                            Case "1999", "2000" To "2006", "99", "00" To "06"
                                MyModel = "300"
                            Case Else
                                ModelIsOk = False
                                MyModel = ""
                        End Select
                    Case "C5" '1995-1997
                        ' Codes without an inner year check return the same model for any MyYear
                        ' and leave ModelIsOk True.
                        MyModel = "LHS"
                    Case "D3" '1993-1997
                        MyModel = "CONCORD LXi"
                    Case "D4" '1993-1997
                        MyModel = "CONCORD LX"
                    Case "D5"
                        MyModel = "CONCORD LIMITED"
                    Case "E6" '1999-2004
                        Select Case MyYear.ToString
                            Case "1999", "2000" To "2006", "99", "00" To "06"
                                MyModel = "300M"
                            Case Else
                                ModelIsOk = False
                                MyModel = ""
                        End Select
                    Case "E7"
                        Select Case MyYear.ToString
                            Case "1999", "2000" To "2006", "99", "00" To "06"
                                MyModel = "300M SPECIAL"
                            Case Else
                                ModelIsOk = False
                                MyModel = ""
                        End Select
                    Case "G4" '2001-2006
                        MyModel = "SEBRING LX"
                    Case "G5"
                        MyModel = "SEBRING LXi"
                    Case "H4" '1993-2004
                        MyModel = "INTREPID SE"
                    Case "H5" '1993-2004
                        MyModel = "INTREPID ES/SXT"
                    Case "H7" '1998-2004
                        MyModel = "INTREPID R/T"
                    Case "J4" '1995-1996
                        MyModel = "LE BARON"
                    Case "J5" '1995-2006
                        Select Case MyYear.ToString
                            Case "2004" To "2006", "04" To "06"
                                MyModel = "CIRRUS"
                            Case Else
                                ' The year splits the name here but never flags a failure. For
                                ' example, "2005" gives CIRRUS and "1998" gives CIRRUS LXi.
                                MyModel = "CIRRUS LXi"
                        End Select
                    Case "J6" '1995-2006
                        MyModel = "CIRRUS LIMITED"
                    Case "K5" '1997-2002
                        Select Case MyYear.ToString
                            Case "1999", "2000" To "2006", "99", "00" To "06"
                                MyModel = "300 AWD"
                            Case Else
                                ModelIsOk = False
                                MyModel = ""
                        End Select
                    Case "K6" '1997-2004
                        Select Case MyYear.ToString
                            Case "1999", "2000" To "2006", "99", "00" To "06"
                                MyModel = "300C AWD"
                            Case Else
                                ModelIsOk = False
                                MyModel = ""
                        End Select
                    Case "L3"
                        MyModel = "SEBRING"
                    Case "L4"
                        MyModel = "SEBRING LX"
                    Case "L5"
                        MyModel = "SEBRING LXi"
                    Case "L6"
                        MyModel = "SEBRING LIMITED"
                    Case "L7"
                        MyModel = "SEBRING GTC"
                    Case "LB"
                        MyModel = "SEBRING"
                    Case "LN "
                        MyModel = "SEBRING"
                    Case "N5" '2004-2006
                        MyModel = "CROSSFIRE"
                    Case "N6" '2004-2006
                        Select Case MyYear.ToString
                            ' Only "2006" or "06" produces the LIMITED name. The 2004–2005 case
                            ' and Case Else both give plain CROSSFIRE.
                            Case "2004" To "2005", "04" To "05"
                                MyModel = "CROSSFIRE"
                            Case "2006", "06"
                                MyModel = "CROSSFIRE LIMITED"
                            Case Else
                                MyModel = "CROSSFIRE"
                        End Select
                    Case "N7"
                        MyModel = "CROSSFIRE SRT-6"
                    Case "NC" '2004-2006
                        MyModel = "CROSSFIRE"
                    Case "NE" '2004-2006
                        MyModel = "CROSSFIRE"
                    Case "PC" '2004-2006
                        MyModel = "CROSSFIRE"
                    Case "PE" '2004-2006
                        MyModel = "CROSSFIRE"
                    Case "S2" '2000-2005
                        MyModel = "NEON SE"
                    Case "S4" '2000-2005
                        Select Case MyYear.ToString
                            ' Worked example: MyYear "2003" skips the first case and matches the
                            ' second, giving NEON SX. Any year not listed falls back to plain NEON
                            ' with ModelIsOk still True.
                            Case "2001", "2002", "01", "02"
                                MyModel = "NEON LE"
                            Case "2003", "03"
                                MyModel = "NEON SX"
                            Case "2004", "2005", "04", "06"
                                MyModel = "NEON SE"
                            Case Else
                                MyModel = "NEON"
                        End Select
                    Case "S5" '1995-2002
                        Select Case MyYear.ToString
                            ' "2002" gives NEON LX and "2003" gives NEON SX. Every other year,
                            ' including an empty string, gives NEON LE.
                            Case "2002", "02"
                                MyModel = "NEON LX"
                            Case "2003", "03"
                                MyModel = "NEON SX"
                            Case Else
                                MyModel = "NEON LE"
                        End Select
                    Case "S6"
                        MyModel = "NEON LX"
                    Case "S7"
                        MyModel = "NEON R/T"
                    Case "W6" '1995-2005
                        MyModel = "PROWLER"
                    Case Else
                        ' This is the last resort after no two-character code has matched. For
                        ' example, E followed by 9 gives 300M, while an unlisted fifth character
                        ' sets ModelIsOk to False.
                        Select Case POS5.ToString
                            Case "E"
                                MyModel = "300M"
                            Case "L"
                                MyModel = "SEBRING"
                            Case "S"
                                MyModel = "NEON"
                            Case Else
                                ModelIsOk = False
                                MyModel = "UNKNOWN"
                        End Select
                End Select
        End Select
        ' The body is decoded on its own from the seventh character and runs even when the model
        ' lookup failed. Codes 3 and 6 both map to 4 DR SEDAN.
        Select Case POS7.ToString() 'body style
            Case "2"
                MyBody = "2 DR HARDTOP"
            Case "3"
                MyBody = "4 DR SEDAN"
            Case "5"
                MyBody = "2 DR CONV"
            Case "6"
                MyBody = "4 DR SEDAN"
            Case "8"
                MyBody = "4 DR HATCH"
            Case "9"
                MyBody = "COUPE"
            Case "7"
                MyBody = "4 DR HARDTOP"
            Case Else
                ' A body code outside 2 to 9 clears only BodyIsOK. The model result and ModelIsOk
                ' are left as the lookup above set them.
                BodyIsOK = False
                MyBody = ""
        End Select

    End Sub

    ''' <summary>
    ''' Decodes a multi-purpose vehicle with the same parameters and outputs as the passenger car
    ''' routine. No branch here reads MyYear, so the model depends only on the fifth and sixth
    ''' characters.
    ''' </summary>
    Private Sub GetCHRY_MPV_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True

        ' Unlike the passenger car routine, this one always overwrites MyMake, whatever value the
        ' caller passed in.
        MyMake = "CHRY"
        ' The single characters 1, 4, Y and Z decide the model before any pair is checked. A pair
        ' starting with one of them, such as "4F", therefore never reaches the two-character
        ' table. "26" does reach it because 2 is not in this list.
        Select Case POS5.ToString
            Case "1"
                MyModel = "CARAVAN"
            Case "4"
                MyModel = "PT CRUISER"
            Case "Y"
                MyModel = "PT CRUISER"
            Case "Z"
                MyModel = "PT CRUISER"
            Case Else
                ' Each pair maps to a model name with no year condition. For example, "P5" gives
                ' TOWN AND COUNTRY and "F6" gives PACIFICA.
                Select Case (POS5 & POS6).ToString
                    Case "26"
                        MyModel = "PT CRUISER GT"
                    Case "F4"
                        MyModel = "PACIFICA"
                    Case "F6"
                        MyModel = "PACIFICA"
                    Case "F7"
                        MyModel = "PACIFICA"
                    Case "J1"
                        MyModel = "VOYAGER"
                    Case "J2"
                        MyModel = "VOYAGER"
                    Case "J4"
                        MyModel = "VOYAGER"
                    Case "M4"
                        MyModel = "PACIFICA"
                    Case "M6"
                        MyModel = "PACIFICA"
                    Case "P3"
                        MyModel = "TOWN AND COUNTRY"
                    Case "P4"
                        MyModel = "TOWN AND COUNTRY"
                    Case "P5"
                        MyModel = "TOWN AND COUNTRY"
                    Case "P6"
                        MyModel = "TOWN AND COUNTRY"
                    Case "P7"
                        MyModel = "TOWN AND COUNTRY"
                    Case "T4"
                        MyModel = "TOWN AND COUNTRY"
                    Case "T5"
                        MyModel = "TOWN AND COUNTRY"
                    Case "T6"
                        MyModel = "TOWN AND COUNTRY"
                    Case Else
                        ' The failure here marks the model as UNKNOWN, not empty, because this
                        ' routine has no year-based rejection.
                        ModelIsOk = False
                        MyModel = "UNKNOWN"
                End Select
        End Select
        ' The body table is the same as in the passenger car routine, so the same seventh
        ' character gives the same body string for either kind of vehicle.
        Select Case POS7.ToString() 'body style
            Case "2"
                MyBody = "2 DR HARDTOP"
            Case "3"
                MyBody = "4 DR SEDAN"
            Case "5"
                MyBody = "2 DR CONV"
            Case "6"
                MyBody = "4 DR SEDAN"
            Case "8"
                MyBody = "4 DR HATCH"
            Case "9"
                MyBody = "COUPE"
            Case "7"
                MyBody = "4 DR HARDTOP"
            Case Else
                BodyIsOK = False
                MyBody = ""
        End Select

    End Sub

End Module
