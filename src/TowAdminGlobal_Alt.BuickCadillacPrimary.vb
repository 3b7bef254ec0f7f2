' Decodes characters of a vehicle identification string into model and body text for the BUIC and
' CADI makes, with a passenger-car routine and an MPV routine for each. Every routine returns its
' results through ByRef arguments. It first sets both ok flags to True, looks up the model from a
' two-character code, and then settles the body, clearing a flag and using "UNKNOWN" or an empty
' body when no case matches. The car routines take the model from positions 4 and 5 and the body
' from position 6. The MPV routines take the model from positions 5 and 6, set the make, and
' always report the body as not decoded. Option Compare Text makes every string Case here compare
' as text and ignore letter case, including the year ranges.
Option Compare Text

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Never assigns MyMake, so the caller's value comes back unchanged. MyYear is only read, so
    ''' the caller must set it beforehand for the year-dependent codes.
    ''' </summary>
    Private Sub GetBUIC_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True

        ' Joining two Chars with & gives a String. Because comparison is textual, a lowercase "hp"
        ' matches Case "HP" as well.
        Select Case (POS4 & POS5).ToString
            Case "CU"
                MyModel = "PARK AVE ULTRA"
            Case "CW"
                MyModel = "PARK AVE"
            Case "HD"
                MyModel = "LUCERNE CXL"
            Case "HE"
                MyModel = "LUCERNE CXS"
            Case "HP"
                ' Year ranges compare as strings, not numbers. "1995" falls between "1982" and
                ' "2003", and "85" falls in "82" To "99". "2006" or "06" gives LUCERNE CX, while a
                ' year such as "2005" falls to Case Else.
                Select Case MyYear.ToString
                    Case "1982" To "2003", "00" To "03", "82" To "99"
                        MyModel = "LE SABRE CUSTOM"
                    Case "2006", "06"
                        MyModel = "LUCERNE CX"
                    Case Else
                        MyModel = "LE SABRE"
                        MyBody = ""
                End Select
            Case "HR"
                Select Case MyYear.ToString
                    Case "1982" To "2003", "00" To "03", "82" To "99"
                        MyModel = "LE SABRE LIMITED"
                    Case "2006", "06"
                        MyModel = "LUCERNE CXL"
                    Case Else
                        MyModel = "LE SABRE"
                        MyBody = ""
                End Select
            Case "WB"
                MyModel = "REGAL LS"
            Case "WC"
                MyModel = "LACROSSE CX"
            Case "WD"
                MyModel = "LACROSSE CXL"
            Case "WE"
                MyModel = "LACROSSE CXS"
            Case "WF"
                ' The 2005–2006 range is tested before 2001–2003. "2004" or "04" matches neither
                ' range and gives plain REGAL.
                Select Case MyYear.ToString
                    Case "2005" To "2006", "05" To "06"
                        MyModel = "ALLURE CX"
                    Case "2001" To "2003", "01" To "03"
                        MyModel = "REGAL GS"
                    Case Else
                        MyModel = "REGAL"
                        MyBody = ""
                End Select
            Case "WH"
                MyModel = "ALLURE CXS"
            Case "WJ"
                MyModel = "ALLURE CXL"
            Case "WS"
                MyModel = "CENTURY"
            Case "WY"
                MyModel = "CENTURY LIMITED"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select

        ' Only '5' is a known body code. Any other character clears BodyIsOK even when the model
        ' was found, so the two flags are set independently.
        Select Case POS6.ToString
            Case "5"
                MyBody = "4 DR SEDAN "
            Case Else
                BodyIsOK = False
                MyBody = ""
        End Select

    End Sub

    Private Sub GetBUIC_MPV_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True
        MyMake = "BUIC"
        ' MyMake is fixed here, unlike the car routine. Several code pairs map to the same model,
        ' e.g. "V1", "V2", "V3", "X2" and "X3" all give TERRAZA.
        Select Case (POS5 & POS6).ToString
            Case "A0"
                MyModel = "RENDEZVOUS SRV"
            Case "B0"
                MyModel = "RENDEZVOUS SRV"
            Case "S1"
                MyModel = "RAINIER"
            Case "T1"
                MyModel = "RAINIER"
            Case "V1"
                MyModel = "TERRAZA"
            Case "V2"
                MyModel = "TERRAZA"
            Case "V3"
                MyModel = "TERRAZA"
            Case "X2"
                MyModel = "TERRAZA"
            Case "X3"
                MyModel = "TERRAZA"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select
        ' Runs on every path and overrides the True set at the top, so ModelIsOk is the only
        ' lookup outcome this routine can report as successful.
        BodyIsOK = False
        MyBody = ""
    End Sub

    Private Sub GetCADI_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True
        Select Case (POS4 & POS5).ToString
            Case "DC"
                MyModel = "STS"
            Case "DM"
                MyModel = "CTS"
            Case "DN"
                MyModel = "CTS-V"
            Case "DP"
                MyModel = "CTS"
            Case "DR"
                MyModel = "CTS"
            Case "DW"
                MyModel = "STS"
            Case "DX"
                MyModel = "STS-V"
            Case "KD"
                ' "2006" through "2020" gives DTS and "1999" gives DEVILLE. Any year outside both
                ' ranges also gives DEVILLE, and ModelIsOk stays True either way.
                Select Case MyYear.ToString
                    Case "1982" To "2005", "00" To "05", "82" To "99"
                        MyModel = "DEVILLE"
                    Case "2006" To "2020", "06" To "20"
                        MyModel = "DTS"
                    Case Else
                        MyModel = "DEVILLE"
                End Select
            Case "KE"
                MyModel = "DEVILLE LUXURY"
            Case "KF"
                MyModel = "DEVILLE TOURING"
            Case "KS"
                MyModel = "SLS"
            Case "KY"
                MyModel = "STS"
            Case "YV"
                MyModel = "XLR ROADSTER"
            Case "YX"
                MyModel = "XLR -V"
            Case "DG"
                MyModel = "CTS"
            Case "DU"
                MyModel = "CTS"
            Case "EC"
                MyModel = "EL DORADO"
            Case "EL"
                MyModel = "EL DORADO"
            Case "ET"
                MyModel = "EL DORADO TOURING"
            Case "VR"
                MyModel = "CATERA"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select
        ' '5' and '6' both map to the same sedan text. Only '1', '3', '5' and '6' are recognised.
        ' Any other value leaves the model result alone but clears BodyIsOK.
        Select Case POS6.ToString
            Case "3"
                MyBody = "2 DR CONV"
            Case "5"
                MyBody = "4 DR SEDAN"
            Case "6"
                MyBody = "4 DR SEDAN"
            Case "1"
                MyBody = "2 DR COUPE"
            Case Else
                BodyIsOK = False
                MyBody = ""
        End Select
    End Sub

    Private Sub GetCADI_MPV_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True
        MyMake = "CADI"

        ' Example: POS5 'K' and POS6 '6' form "K6", which gives ESCALADE, the same result as "C6".
        Select Case (POS5 & POS6).ToString
            Case "C6"
                MyModel = "ESCALADE"
            Case "E6"
                MyModel = "SRX"
            Case "K6"
                MyModel = "ESCALADE"
            Case "H0"
                MyModel = "HERSE"
            Case "H9"
                MyModel = "LIMOUSINE"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select
        ' As in the BUIC MPV routine, the body is always reported undecoded, whatever the model
        ' lookup found.
        BodyIsOK = False
        MyBody = ""
    End Sub


End Module
