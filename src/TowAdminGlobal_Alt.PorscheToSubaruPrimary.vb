' Decodes model and body-style text for several makes from single characters of an identifier,
' with one Private Sub per make. Each Sub takes the three-character WMI and characters at fixed
' positions, and returns its results through ByRef arguments. Every routine first sets ModelIsOk
' and BodyIsOK to True. It then matches single characters or two-character keys in Select Case
' blocks, and clears the matching flag and stores "UNKNOWN" or an empty body when nothing matches.
' Model and body are mostly decoded separately, so one can succeed while the other fails. Option
' Compare Text makes every string comparison here case-insensitive, Select Case keys included, so
' a lowercase "b" matches Case "B".
Option Compare Text
Partial Module TowAdminGlobal_Alt
    ''' <summary>
    ''' This is the only routine that takes POS3, because one body branch needs it. The model comes
    ''' from the POS7 and POS8 pair.
    ''' </summary>
    Private Sub GetPORS_Primary(ByVal WMI As String, ByVal POS3 As Char, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, _
                        ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True
        ' Joining two Chars with & gives a two-character String, so '9' and '8' become the key
        ' "98". ToString on that String returns it unchanged.
        Select Case (POS7 & POS8).ToString
            Case "98" : MyModel = "BOXSTER"
            Case "99" : MyModel = "911"
            Case "9P" : MyModel = "CAYENNE"
            Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
        End Select
        Select Case POS4.ToString
            Case "B" : MyBody = "2 DR"
            Case "C" : MyBody = "2 DR"
            ' POS4 'A' alone does not settle the body, so POS3 decides it: '0' gives "2 DR COUPE",
            ' '1' gives "4 DR SUV", and anything else marks the body unknown.
            Case "A"
                Select Case POS3.ToString
                    Case "0" : MyBody = "2 DR COUPE"
                    Case "1" : MyBody = "4 DR SUV"
                    Case Else : BodyIsOK = False : MyBody = ""
                End Select
            Case Else : BodyIsOK = False : MyBody = ""
        End Select
    End Sub
    Private Sub GetROL_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, _
                        ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True
        ' One two-character key built from POS4 and POS5 sets model and body together, so an
        ' unmatched key fails both flags at once.
        Select Case (POS4 & POS5).ToString
            Case "1S" : MyModel = "PHANTOM" : MyBody = "4 DR"
            ' This entry keeps BodyIsOK True while MyBody is empty. Callers must test the flag,
            ' not an empty string, to detect a failed body.
            Case "HD" : MyModel = "LIMOUSINE" : MyBody = ""
            Case "LA" : MyModel = "SILVER SERAPH" : MyBody = "4 DR"
            Case "LD" : MyModel = "PARK WARD" : MyBody = "4 DR"
            Case "ZK" : MyModel = "CORNICHE" : MyBody = "2 DR"
            Case Else : ModelIsOk = False : MyModel = "UNKNOWN" : BodyIsOK = False : MyBody = ""
        End Select
    End Sub
    Private Sub GetSAA_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, _
                         ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True
        ' The WMI picks the decoding scheme. For "5S3", both fields come from the POS5 and POS6
        ' pair. Every other WMI uses POS4 for the model and POS4 or POS6 for the body.
        Select Case WMI.ToString
            Case "5S3"
                Select Case (POS5 & POS6).ToString
                    Case "T1" : MyModel = "9-7X" : MyBody = "4 DR"
                    Case Else : ModelIsOk = False : MyModel = "UNKNOWN" : BodyIsOK = False : MyBody = ""
                End Select
            Case Else
                Select Case POS4.ToString
                    Case "D" : MyModel = "9-3"
                    Case "E" : MyModel = "9-5"
                    Case "F" : MyModel = "9-3"
                    Case "G" : MyModel = "9-2X"
                    Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
                End Select
                ' The body is decided apart from the model. POS4 'G' fixes the body whatever POS6
                ' holds. Otherwise POS6 gives the door count, e.g. POS4 'D' with POS6 '4' yields
                ' "4 DR SEDAN" and POS6 '9' fails the body.
                Select Case POS4.ToString
                    Case "G" : MyBody = "5 DR HATCH"
                    Case Else
                        Select Case POS6.ToString
                            Case "3" : MyBody = "3 DR HATCH"
                            Case "4" : MyBody = "4 DR SEDAN"
                            Case "5" : MyBody = "5 DR"
                            Case "7" : MyBody = "2 DR CONV"
                            Case Else : BodyIsOK = False : MyBody = ""
                        End Select
                End Select
        End Select
    End Sub
    Private Sub GetSCIO_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, _
                         ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True
        ' There are three paths by WMI. "JTL" decodes both fields from POS8 alone. "JTK" reads the
        ' model from POS8 and the body from POS4. Any other WMI mixes both rules.
        Select Case WMI.ToString
            Case "JTL"
                Select Case POS8.ToString
                    Case "4" : MyModel = "xB" : MyBody = "5 DR WAGON"
                    Case Else : ModelIsOk = False : MyModel = "UNKNOWN" : BodyIsOK = False : MyBody = ""
                End Select
            Case "JTK"
                Select Case POS8.ToString
                    Case "4" : MyModel = "xA"
                    Case "7" : MyModel = "tC"
                    Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
                End Select
                Select Case POS4.ToString
                    Case "D" : MyBody = "3 DR COUPE"
                    Case "K" : MyBody = "5 DR SEDAN"
                    Case Else : BodyIsOK = False : MyBody = ""
                End Select
            Case Else
                ' For other WMIs, POS8 '4' is split further by POS4. 'K' sets the wagon body at
                ' once, while any other POS4 sets only the model and leaves the body to the block
                ' below.
                Select Case POS8.ToString
                    Case "4"
                        Select Case POS4.ToString
                            Case "K" : MyModel = "xB" : MyBody = "5 DR WAGON"
                            Case Else : MyModel = "xA"
                        End Select
                    Case "7" : MyModel = "tC"
                    Case Else : ModelIsOk = False : MyModel = "UNKNOWN" : BodyIsOK = False : MyBody = ""
                End Select
                ' Body decoding runs only while BodyIsOK is still True. An unmatched POS8 has
                ' already cleared the flag and skips it, and the wagon check stops a body set
                ' above from being overwritten. Example: POS8 '7' with POS4 'D' gives "3 DR
                ' COUPE".
                If BodyIsOK Then
                    If MyBody <> "5 DR WAGON" Then
                        Select Case POS4.ToString
                            Case "D" : MyBody = "3 DR COUPE"
                            Case "K" : MyBody = "5 DR SEDAN"
                            Case Else : BodyIsOK = False : MyBody = ""
                        End Select
                    End If
                End If
        End Select
    End Sub
    Private Sub GetSPNR_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, _
                         ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True
        ' Only the model is decoded. POS5 must be 'D' and POS6 a digit from 1 to 9. Several keys
        ' share one model text, e.g. "D4" and "D5".
        Select Case (POS5 & POS6).ToString
            Case "D1" : MyModel = "2500C / C2500 / P2500"
            Case "D2" : MyModel = "2500C / C2500 / P2500"
            Case "D3" : MyModel = "2500C / C2500 / P2500"
            Case "D4" : MyModel = "3500C / C3500"
            Case "D5" : MyModel = "3500C / C3500"
            Case "D6" : MyModel = "2500C / C2500 / P2500"
            Case "D7" : MyModel = "2500C / C2500 / P2500"
            Case "D8" : MyModel = "3500C"
            Case "D9" : MyModel = "3500C"
            Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
        End Select
        ' The body is never decoded here. It is always reported as not OK with an empty string,
        ' even when the model matched.
        BodyIsOK = False : MyBody = ""
    End Sub
    Private Sub GetSTRN_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, _
                    ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True
        ' The key is the POS4 and POS5 pair. Only the listed pairs, which begin with 'A', 'J' or
        ' 'Z', give a model, and every other pair yields "UNKNOWN".
        Select Case (POS4 & POS5).ToString
            Case "AF" : MyModel = "ION"
            Case "AG" : MyModel = "ION"
            Case "AH" : MyModel = "ION"
            Case "AJ" : MyModel = "ION"
            Case "AK" : MyModel = "ION"
            Case "AL" : MyModel = "ION"
            Case "AM" : MyModel = "ION"
            Case "AN" : MyModel = "ION"
            Case "AT" : MyModel = "ION"
            Case "AU" : MyModel = "ION"
            Case "AV" : MyModel = "ION"
            Case "AW" : MyModel = "ION"
            Case "AX" : MyModel = "ION"
            Case "AY" : MyModel = "ION"
            Case "AZ" : MyModel = "ION"
            Case "JC" : MyModel = "L300"
            Case "JD" : MyModel = "L300"
            Case "JL" : MyModel = "L300"
            Case "JT" : MyModel = "L200"
            Case "JU" : MyModel = "L200"
            Case "JW" : MyModel = "L300"
            Case "JR" : MyModel = "LS"
            Case "LS" : MyModel = "LS"
            Case "JT" : MyModel = "LS1 / LW1"
            Case "JU" : MyModel = "LS1 / LW1"
            Case "JW" : MyModel = "LS2 / LW2"
            Case "ZF" : MyModel = "SL"
            Case "ZG" : MyModel = "SL1"
            Case "ZH" : MyModel = "SL1"
            Case "ZJ" : MyModel = "SL2 / SW2"
            Case "JK" : MyModel = "SL2"
            Case "JL" : MyModel = "SL"
            Case "ZM" : MyModel = "SW1"
            Case "ZN" : MyModel = "SC1 / SW2"
            Case "ZP" : MyModel = "SC1"
            Case "ZR" : MyModel = "SC2"
            Case "ZY" : MyModel = "SC2"
            Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
        End Select
        ' The body depends only on POS6 ('1', '5' or '8'). Any other value marks the body unknown,
        ' whatever the model result was.
        Select Case POS6.ToString
            Case "1" : MyBody = "2 DR COUPE"
            Case "5" : MyBody = "4 DR SEDAN"
            Case "8" : MyBody = "4 DR SW"
            Case Else : BodyIsOK = False : MyBody = ""
        End Select
    End Sub
    Private Sub GetSTRN_MPV_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, _
                    ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True
        ' Unlike the other routines in this module, except GetSUBA_MPV_Primary, this one also
        ' overwrites the caller's MyMake.
        MyMake = "STRN"
        Select Case (POS5 & POS6).ToString
            Case "Z2" : MyModel = "VUE"
            Case "Z3" : MyModel = "VUE"
            Case "Z4" : MyModel = "VUE"
            Case "Z5" : MyModel = "VUE"
            Case "Z6" : MyModel = "VUE"
            Case "V0" : MyModel = "RELAY"
            Case "V1" : MyModel = "RELAY"
            Case "V2" : MyModel = "RELAY"
            Case "X2" : MyModel = "RELAY"
            Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
        End Select
        ' As with GetSPNR_Primary, the body is not decoded and is always reported as not OK.
        BodyIsOK = False : MyBody = ""
    End Sub
    Private Sub GetSUBA_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, _
                    ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True : BodyIsOK = True
        ' The combined POS4 and POS7 key is tried first, e.g. POS4 'B' with POS7 '1' matches "B1".
        ' A pair that is not listed, such as "B5", falls to Case Else, which decides from POS4
        ' alone. POS7 therefore only refines models whose POS4 is 'B' or 'G'.
        Select Case (POS4 & POS7).ToString
            Case "B0" : MyModel = "LEGACY OUTBACK"
            Case "B1" : MyModel = "LEGACY BAJA"
            Case "B2" : MyModel = "LEGACY BAJA"
            Case "B3" : MyModel = "LEGACY BAJA"
            Case "B6" : MyModel = "LEGACY OUTBACK"
            Case "B7" : MyModel = "LEGACY OUTBACK"
            Case "B8" : MyModel = "LEGACY OUTBACK"
            Case "B9" : MyModel = "LEGACY OUTBACK"
            Case "G0" : MyModel = "IMPREZA OUTBACK"
            Case "G6" : MyModel = "IMPREZA OUTBACK"
            Case "G7" : MyModel = "IMPREZA OUTBACK"
            Case "G8" : MyModel = "IMPREZA OUTBACK"
            Case "G9" : MyModel = "IMPREZA OUTBACK"
            Case Else
                Select Case POS4.ToString
                    Case "B" : MyModel = "LEGACY"
                    Case "G" : MyModel = "IMPREZA"
                    Case "S" : MyModel = "FORESTER"
                    Case "W" : MyModel = "B9 TRIBECA"
                    Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
                End Select
        End Select
        ' The body comes from POS5: 'C' to 'E' give sedans, 'F' to 'H' wagons, and 'M' a coupe.
        ' The body table is the same in GetSUBA_MPV_Primary.
        Select Case POS5.ToString
            Case "C" : MyBody = "4 DR SEDAN"
            Case "D" : MyBody = "4 DR SEDAN"
            Case "E" : MyBody = "4 DR SEDAN"
            Case "F" : MyBody = "WAGON"
            Case "G" : MyBody = "WAGON"
            Case "H" : MyBody = "WAGON"
            Case "M" : MyBody = "2 DR COUPE"
            Case Else : BodyIsOK = False : MyBody = ""
        End Select
    End Sub
    Private Sub GetSUBA_MPV_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, _
                    ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True : BodyIsOK = True
        ' This routine also sets the make, which GetSUBA_Primary leaves as the caller passed it.
        MyMake = "SUBA"
        ' The model depends only on POS7, and POS4 is not consulted here, unlike GetSUBA_Primary.
        ' For example, POS7 '0' and '6' to '9' all give the same model text.
        Select Case POS7.ToString
            Case "1" : MyModel = "BAJA"
            Case "6" : MyModel = "OUTBACK"
            Case "7" : MyModel = "OUTBACK"
            Case "8" : MyModel = "OUTBACK"
            Case "9" : MyModel = "OUTBACK"
            Case "0" : MyModel = "OUTBACK"
            Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
        End Select
        ' This body table must stay in step with the one in GetSUBA_Primary if body codes change,
        ' or the two routines will report different bodies for the same POS5.
        Select Case POS5.ToString
            Case "C" : MyBody = "4 DR SEDAN"
            Case "D" : MyBody = "4 DR SEDAN"
            Case "E" : MyBody = "4 DR SEDAN"
            Case "F" : MyBody = "WAGON"
            Case "G" : MyBody = "WAGON"
            Case "H" : MyBody = "WAGON"
            Case "M" : MyBody = "2 DR COUPE"
            Case Else : BodyIsOK = False : MyBody = ""
        End Select
    End Sub
End Module
