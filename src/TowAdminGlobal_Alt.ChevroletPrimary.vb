' Turns characters of a VIN into a model name and a body style, and writes them into the caller's
' ByRef variables. The model comes from a two-character key built from positions four and five.
' For a few keys it is narrowed by the year the caller has already set. The body comes from
' position six alone, and two flags tell the caller whether each lookup matched. Text comparison
' makes every string match below ignore case.
Option Compare Text

Imports System.Data.SqlClient
Imports TowAdmin.REST_Client
Imports SD = System.Drawing
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports TowAdmin.TakeHomeCars
Imports TowAdmin.CityWorks.CW_Service

Partial Module TowAdminGlobal_Alt


#Region "vin decoder assistance"

    ''' <summary>
    ''' Only POS4, POS5, POS6 and MyYear are read, and the remaining parameters are left unchanged.
    ''' MyYear must not be Nothing when the key is one of the year-dependent ones, because
    ''' MyYear.ToString is called on it there.
    ''' </summary>
    Private Sub GetCHEV_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char,
                           ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String,
                           ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ' Both flags start true and only the Else branches clear them, so the caller can trust
        ' them after the call whatever they held before.
        ModelIsOk = True
        BodyIsOK = True
        ' Concatenating two Chars gives a two-character String, so 'W' and 'X' give "WX". Under
        ' text compare, "wx" matches the same Case.
        Dim modelKey = (POS4 & POS5).ToString
        Select Case modelKey
            Case Is = "AJ"
                MyModel = "COBALT"
            Case Is = "AK"
                MyModel = "COBALT"
            Case Is = "AL"
                MyModel = "COBALT"
            Case Is = "AM"
                MyModel = "COBALT"
            Case Is = "AN"
                MyModel = "COBALT"
            Case Is = "AP"
                MyModel = "COBALT"
            Case Is = "AZ"
                MyModel = "COBALT"
            Case Is = "FP"
                MyModel = "CAMARO"
            Case Is = "JC"
                MyModel = "CAVALIER"
            Case Is = "JD"
                MyModel = "OPTRA"
            Case Is = "JF"
                MyModel = "CAVALIER"
            Case Is = "JH"
                MyModel = "CAVALIER Z24"
            Case Is = "JJ"
                MyModel = "OPTRA LS"
            Case Is = "JK"
                ' Year-dependent keys accept both four-digit and two-digit year strings. For
                ' example, "2006" or "06" gives OPTRA LT, while any other value, including "2007",
                ' falls to plain OPTRA.
                Dim x10 = MyYear.ToString
                Select Case x10
                    Case Is = "2004", "2005", "04", "05"
                        MyModel = "OPTRA LS"
                    Case Is = "2006", "06"
                        MyModel = "OPTRA LT"
                    Case Else
                        MyModel = "OPTRA"
                End Select
            Case Is = "JP"
                MyModel = "CAVALIER POLICE"
            Case Is = "JS"
                MyModel = "CAVALIER"
            Case Is = "MD"
                MyModel = "MATIZ"
            Case Is = "MR"
                MyModel = "METRO"
            Case Is = "ND"
                MyModel = "MALIBU"
            Case Is = "NE"
                MyModel = "MALIBU LS"
            Case Is = "NL"
                MyModel = "ALERO"
            Case Is = "SK"
                MyModel = "PRIZM"
            Case Is = "TD"
                MyModel = "AVEO"
            Case Is = "TG"
                MyModel = "AVEO LT"
            Case Is = "TJ"
                MyModel = "AVEO LS"
            Case Is = "UD"
                MyModel = "U100"
            Case Is = "VB"
                Dim x10 = MyYear.ToString
                Select Case x10
                    Case Is = "2004", "2005", "04", "05"
                        MyModel = "EPICA LS"
                    Case Is = "2006", "06"
                        MyModel = "EPICA LT"
                    Case Else
                        MyModel = "EPICA"
                End Select
            Case Is = "VD"
                Dim x10 = MyYear.ToString
                Select Case x10
                    Case Is = "2004", "2005", "04", "05"
                        MyModel = "EPICA"
                    Case Is = "2006", "06"
                        MyModel = "EPICA LS"
                    Case Else
                        MyModel = "EPICA"
                End Select
            Case Is = "VJ"
                MyModel = "EPICA LS"
            Case Is = "VK"
                MyModel = "EPICA LT"
            Case Is = "VM"
                MyModel = "EPICA LT"
            Case Is = "VP"
                Dim x10 = MyYear.ToString
                Select Case x10
                    ' Only 2005 is listed for the LT trim under this key, so MyYear "2004" reaches
                    ' Case Else and yields plain EPICA.
                    Case Is = "2005", "05"
                        MyModel = "EPICA LT"
                    Case Is = "2006", "06"
                        MyModel = "EPICA LTZ"
                    Case Else
                        MyModel = "EPICA"
                End Select
            Case Is = "WB"
                MyModel = "IMPALA LS"
            Case Is = "WC"
                MyModel = "IMPALA LT"
            Case Is = "WD"
                MyModel = "IMPALA SS"
            Case Is = "WF"
                MyModel = "IMPALA"
            Case Is = "WH"
                MyModel = "IMPALA LS"
            Case Is = "WJ"
                MyModel = "MONTE CARLO LS"
            Case Is = "WK"
                MyModel = "MONTE CARLO LT"
            Case Is = "WL"
                MyModel = "LUMINA"
            Case Is = "WL"
                MyModel = "MONTE CARLO SS"
            Case Is = "WM"
                MyModel = "MONTE CARLO LT 3.5"
            Case Is = "WN"
                MyModel = "MONTE CARLO LTZ"
            Case Is = "WP"
                MyModel = "IMPALA SS"
            Case Is = "WS"
                MyModel = "IMPALA POLICE"
            Case Is = "WT"
                MyModel = "IMPALA LT 3.5"
            Case Is = "WU"
                MyModel = "IMPALA LTZ"
            Case Is = "WW"
                MyModel = "MONTE CARLO LS"
            Case Is = "WX"
                Dim x10 = MyYear.ToString
                Select Case x10
                    ' These are string ranges, not numeric ones. "2003" sorts between "1982" and
                    ' "2004" and gives MONTE CARLO SS. "05" sorts above "04" and below "82", so it
                    ' misses every range and reaches the "05" case below.
                    Case "1982" To "2004", "00" To "04", "82" To "99"
                        MyModel = "MONTE CARLO SS"
                    Case Is = "2005", "05"
                        MyModel = "MONTE CARLO LT"
                    Case Else
                        MyModel = "MONTE CARLO"
                End Select
            Case Is = "WZ"
                MyModel = "MONTE CARLO SS"
            Case Is = "YY"
                MyModel = "CORVETTE"
            Case Is = "ZS"
                MyModel = "MALIBU"
            Case Is = "ZT"
                MyModel = "MALIBU LS"
            Case Is = "ZU"
                MyModel = "MALIBU LT"
            Case Is = "ZW"
                MyModel = "MALIBU SS"
            ' Any key not listed, such as "QQ", marks the model unmatched and overwrites the
            ' caller's value with UNKNOWN.
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select

        '2) Determine Body -- WMI(6)
        Dim x6 = POS6.ToString
        ' Body style depends on position six only; neither the year nor the model key plays any
        ' part here.
        Select Case x6
            Case Is = "1"
                MyBody = "2 DR COUPE"
            Case Is = "2"
                MyBody = "2 DR"
            Case Is = "3"
                MyBody = "2 DR CONV"
            Case Is = "5"
                MyBody = "4 DR SEDAN"
            Case Is = "6"
                MyBody = "4 DR, GATE"
            Case Is = "8"
                MyBody = "4 DR SW"

            ' An unlisted character, such as "4" or "7", clears BodyIsOK and sets an empty body
            ' string, unlike the model lookup, which writes UNKNOWN.
            Case Else
                BodyIsOK = False
                MyBody = ""
        End Select

    End Sub

#End Region

End Module
