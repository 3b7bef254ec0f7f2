Option Compare Text
Imports TowAdmin
Imports System.Web.Services
Namespace Global.TowAdmin
Partial Module TowAdminGlobal_Alt

#Region "VagNew DB feed - DO NOT EDIT"

#Region "NEW VIN DECODE FUNCTIONS"
    Private Sub GetHUMM_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        Dim TEST As String = ""
        ModelIsOk = True
        BodyIsOK = True

        TEST = CStr(POS5) & CStr(POS6)
        TEST = TEST.ToString

        Select Case TEST
            Case "N1"
                MyModel = "H3"
            Case "N2"
                MyModel = "H2"

            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"

        End Select

        BodyIsOK = False
        MyBody = ""
    End Sub

    Private Sub GetHYUN_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        Dim TEST As String = ""
        Dim TEST0 As String = ""
        Dim TEST1 As String = ""
        Dim TEST2 As String = ""
        Dim TEST3 As String = ""
        Dim TEST4 As String = ""
        ModelIsOk = True
        BodyIsOK = True
        '/ MODEL ----------------------------------------------
        TEST = POS4.ToString
        Select Case TEST
            Case "C"
                MyModel = "ACCENT"
            Case "D"
                MyModel = "ELANTRA"
            Case "E"
                MyModel = "SONATA"
            Case "F"
                TEST0 = MyYear.ToString
                If TEST0 >= "2002" And TEST0 <= "2006" Then
                    MyModel = "XG350"
                ElseIf TEST0 >= "02" And TEST0 <= "06" Then
                    MyModel = "XG350"
                Else
                    MyModel = "XG300"
                End If
            Case "H"
                MyModel = "TIBURON"
            Case "J"
                TEST0 = MyYear.ToString
                If TEST0 >= "2005" And TEST0 <= "2006" Then
                    MyModel = "TUCSON"
                ElseIf TEST0 >= "05" And TEST0 <= "06" Then
                    MyModel = "TUCSON"
                Else
                    MyModel = "TIBURON"
                End If
            Case "S"
                MyModel = "SANTA FE"
            Case "W"
                MyModel = "SONATA"
                MyBody = "4 DR SEDAN"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select

        '/ BODY ---------------------------------------------------
        TEST = POS6.ToString
        Select Case TEST
            Case "1"
                MyBody = "WAGON"
            Case "3"
                MyBody = "3 DR HATCH"
            Case "4"
                MyBody = "4 DR SEDAN"
            Case "5"
                MyBody = "5 DR HATCH"
            Case "6"
                MyBody = "COUPE"
            Case "7"
                MyBody = "WAGON"
            Case "8"
                MyBody = "WAGON"
            Case Else
                BodyIsOK = False
                MyBody = ""
        End Select
    End Sub

    Private Sub GetINFI_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        Dim TEST As String = ""
        Dim TEST0 As String = ""
        ModelIsOk = True
        BodyIsOK = True

        TEST = CStr(POS5) & CStr(POS6)
        TEST = TEST.ToString
        Select Case TEST
            Case "A3"
                TEST0 = MyYear.ToString
                If TEST0 = "2001" Or TEST0 = "01" Then
                    MyModel = "I30"
                ElseIf TEST0 >= "2002" And TEST0 <= "2004" Then
                    MyModel = "I35"
                ElseIf TEST0 >= "02" And TEST0 <= "04" Then
                    MyModel = "I35"
                Else
                    ModelIsOk = False
                    MyModel = "UNKNOWN"
                End If
            Case "A0"
                MyModel = "QX56"
            Case "P1"
                MyModel = "G20"
            Case "F0"
                MyModel = "Q45"
            Case "Y3"
                MyModel = "Q45"
            Case "R0"
                MyModel = "QX4"
            Case "S0"
                MyModel = "FX35 / FX45"
            Case "V5"
                MyModel = "G35"
            Case "Y0"
                MyModel = "M35 / M45"
            Case "Y4"
                MyModel = "M45"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select

        TEST = POS7.ToString
        Select Case TEST
            Case "1"
                MyBody = "4 DR SEDAN"
            Case "2"
                MyBody = "2 DR COUPE"
            Case "7"
                MyBody = "4 DR WAGON"
            Case "9"
                MyBody = "4 DR WAGON"
            Case "8"
                MyBody = "4 DR"
            Case Else
                BodyIsOK = False
                MyBody = ""
        End Select
    End Sub

    Private Sub GetISU_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        Dim TEST As String = ""
        Dim TEST0 As String = ""
        ModelIsOk = True
        BodyIsOK = True

        TEST = POS5.ToString
        Select Case TEST
            Case "E"
                MyModel = "AXIOM"
            Case "F"
                MyModel = "AXIOM"
            Case "J"
                MyModel = "TROOPER"
            Case "K"
                MyModel = "RODEO"
            Case "M"
                MyModel = "RODEO"
            Case "N"
                MyModel = "VEHICROSS"
            Case "S"
                TEST0 = POS6.ToString
                If TEST0 = "1" Then
                    MyModel = "ASCENDER"
                Else
                    MyModel = "TROOPER"
                End If
            Case "T"
                MyModel = "ASCENDER"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select
        BodyIsOK = False
        MyBody = ""
    End Sub

    Private Sub GetJAGU_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ' EVERYTHING DOUBLE CHECKED OK
        Dim TEST As String = ""
        Dim TEST0 As String = ""
        ModelIsOk = True
        BodyIsOK = True

        TEST = CStr(POS6) & CStr(POS7)
        TEST = TEST.ToString
        Select Case TEST
            Case "01"
                MyModel = "S-TYPE"
                MyBody = "4 DR SEDAN"
            Case "02"
                MyModel = "S-TYPE"
                MyBody = "4 DR SEDAN"
            Case "03"
                TEST0 = MyYear.ToString
                If TEST0 >= "2002" And TEST0 <= "2004" Then
                    MyModel = "S-TYPE SPORT"
                    MyBody = "4 DR SEDAN"
                ElseIf TEST0 >= "02" And TEST0 <= "04" Then
                    MyModel = "S-TYPE SPORT"
                    MyBody = "4 DR SEDAN"
                ElseIf TEST0 >= "2005" And TEST0 <= "2006" Then
                    MyModel = "S-TYPE R"
                    MyBody = "4 DR SEDAN"
                ElseIf TEST0 >= "05" And TEST0 <= "06" Then
                    MyModel = "S-TYPE R"
                    MyBody = "4 DR SEDAN"
                Else
                    MyModel = "S-TYPE"
                    MyBody = "4 DR SEDAN"
                End If

            Case "12"
                MyModel = "XJ SPORT"
                MyBody = ""
            Case "14"
                MyModel = "XJ8"
                MyBody = "4 DR SEDAN"
            Case "15"
                MyModel = "XJR"
                MyBody = "4 DR SEDAN"
            Case "23"
                MyModel = "XJ8L"
                MyBody = "4 DR SEDAN"
            Case "24"
                MyModel = "VDP"
                MyBody = "4 DR SEDAN"
            Case "25"
                MyModel = "VDP"
                MyBody = ""

            Case "41"
                TEST0 = MyYear.ToString
                If TEST0 >= "2001" And TEST0 <= "2004" Then
                    MyModel = "XK8 / XKR"
                    MyBody = "COUPE"
                ElseIf TEST0 >= "01" And TEST0 <= "04" Then
                    MyModel = "XK8 / XKR"
                    MyBody = "COUPE"
                ElseIf TEST0 >= "2005" And TEST0 <= "2006" Then
                    MyModel = "XK / XKR"
                    MyBody = "COUPE"
                ElseIf TEST0 >= "05" And TEST0 <= "06" Then
                    MyModel = "XK / XKR"
                    MyBody = "COUPE"
                Else
                    ModelIsOk = False
                    BodyIsOK = False
                    MyModel = "UNKNOWN"
                    MyBody = ""
                End If
            Case "42"
                TEST0 = MyYear.ToString
                If TEST0 >= "2001" And TEST0 <= "2004" Then
                    MyModel = "XK8 / XKR"
                    MyBody = "CONV"
                ElseIf TEST0 >= "01" And TEST0 <= "04" Then
                    MyModel = "XK8 / XKR"
                    MyBody = "CONV"
                ElseIf TEST0 >= "2005" And TEST0 <= "2006" Then
                    MyModel = "XK / XKR"
                    MyBody = "CONV"
                ElseIf TEST0 >= "05" And TEST0 <= "06" Then
                    MyModel = "XK / XKR"
                    MyBody = "CONV"
                Else
                    ModelIsOk = False
                    BodyIsOK = False
                    MyModel = "UNKNOWN"
                    MyBody = ""
                End If

            Case "51"
                MyModel = "X-TYPE"
                MyBody = "4 DR SEDAN"
            Case "52"
                MyModel = "X-TYPE"
                MyBody = "4 DR SEDAN"
            Case "53"
                MyModel = "X-TYPE SPORT"
                MyBody = "4 DR SEDAN"
            Case "54"
                MyModel = "X-TYPE SPORT"
                MyBody = "4 DR WAGON"
            Case "55"
                MyModel = "X-TYPE SPORT"
                MyBody = "4 DR WAGON"
                '/ / XJ CHINA
            Case "71"
                MyModel = "XJ"
                MyBody = "SEDAN"
            Case "73"
                MyModel = "XJR"
                MyBody = ""
            Case "74"
                MyModel = "VDP"
                MyBody = ""
            Case "79"
                MyModel = "XJ"
                MyBody = "SEDAN"

            Case "82"
                MyModel = "VDP"
                MyBody = ""
            Case "86"
                MyModel = "SUPER"
                MyBody = ""
            Case Else
                ModelIsOk = False
                BodyIsOK = False
                MyModel = "UNKNOWN"
                MyBody = ""
        End Select
    End Sub

    Private Sub GetJEEP_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        Dim TEST As String = ""
        ModelIsOk = True
        BodyIsOK = True

        TEST = POS5.ToString
        Select Case TEST
            Case "4"
                MyModel = "WRANGLER"
            Case "6"
                MyModel = "CHEROKEE"
            Case "A"
                MyModel = "WRANGLER"
            Case "B"
                MyModel = "CHEROKEE"
            Case "F"
                MyModel = "CHEROKEE"
            Case "G"
                MyModel = "COMANDER"
            Case "H"
                MyModel = "COMANDER"
            Case "J"
                MyModel = "CHEROKEE"
            Case "K"
                MyModel = "LIBERTY"
            Case "L"
                MyModel = "LIBERTY"
            Case "M"
                MyModel = "CHEROKEE"
            Case "N"
                MyModel = "CHEROKEE"
            Case "R"
                MyModel = "GRAND CHEROKEE"
            Case "S"
                MyModel = "GRAND CHEROKEE"
            Case "T"
                MyModel = "CHEROKEE"
            Case "W"
                MyModel = "GRAND CHEROKEE"
            Case "X"
                MyModel = "GRAND CHEROKEE"

            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select

        BodyIsOK = False
        MyBody = ""
    End Sub

    Private Sub GetKIA_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        Dim TEST As String = ""
        Dim TEST0 As String = ""
        Dim TEST1 As String = ""
        Dim TEST2 As String = ""
        ModelIsOk = True
        BodyIsOK = True

        TEST = CStr(POS4) & CStr(POS5)
        TEST = TEST.ToString
        Select Case TEST
            Case "DC"
                MyModel = "RIO"
            Case "DE"
                MyModel = "RIO"
            Case "FA"
                MyModel = "SEPHIA"
            Case "FB"
                MyModel = "SPECTRA"
            Case "FE"
                MyModel = "SPECTRA"
            Case "GD"
                MyModel = "OPTIMA"
            Case "JA"
                MyModel = "SPORTAGE"
            Case "JB"
                MyModel = "SPORTAGE"
            Case "JC"
                MyModel = "SORENTO"
            Case "JD"
                MyModel = "SORENTO"
            Case "JE"
                MyModel = "SPORTAGE"
            Case "JF"
                MyModel = "SPORTAGE"
            Case "LD"
                MyModel = "AMANTI"
            Case "MB"
                MyModel = "SODONA"
            Case "U"
                MyModel = "SEDONA"
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select

        TEST = CStr(POS6) & CStr(POS7)
        TEST = TEST.ToString
        Select Case TEST
            Case "12"
                MyBody = "4 DR"
            Case "13"
                MyBody = "MINIVAN"
            Case "16"
                MyBody = "5 DR"
            Case "62"
                MyBody = "2 DR"
            Case "72"
                MyBody = "4 DR"
            Case Else
                BodyIsOK = False
                MyBody = ""
        End Select
    End Sub

    Private Sub GetLAMO_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        Dim TEST As String = ""
        ModelIsOk = True
        BodyIsOK = True

        ' only 1 model till 2004
        TEST = POS4.ToString
        Select Case TEST
            Case "D"
                MyModel = "DIABLO"
                MyBody = "COUPE"
            Case Else
                ModelIsOk = False
                BodyIsOK = False
                MyModel = "UNKNOWN"
                MyBody = ""
        End Select

    End Sub

#End Region

#End Region

End Module
End Namespace
