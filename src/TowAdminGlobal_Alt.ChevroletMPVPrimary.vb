' Turns the characters at positions 5 and 6 of a Chevrolet vehicle code into a model name and sets
' the make to "CHEV". A few pairs need more input: L1, L2 and L6 also depend on the WMI, and U0
' and U2 also depend on the year the caller passes in MyYear. Results come back through the ByRef
' arguments, and ModelIsOk reports whether the pair was recognised. Option Compare Text makes
' every string match case-insensitive, and it makes the year ranges compare as text.
Option Compare Text

Imports System.Web.Services
Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports System
Imports System.Security.Cryptography
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports Microsoft.VisualBasic
Imports System.Web


Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Only MyMake, MyModel, MyBody, ModelIsOk and BodyIsOK are written. MyYear is only read, so it
    ''' must already hold a year string before a U0 or U2 pair is decoded, because ToString on
    ''' Nothing throws.
    ''' </summary>
    Private Sub GetCHEV_MPV_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char,
                                    ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char,
                                    ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String,
                                    ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ' Only the Case Else below clears ModelIsOk.
        ModelIsOk = True
        BodyIsOK = True
        MyMake = "CHEV"
        ' Two Chars joined make a two-character key. For example, POS5 "k" and POS6 "2" give "k2",
        ' which matches "K2" under Option Compare Text and yields "2500".
        Select Case (POS5 & POS6).ToString()
            Case "A1"
                MyModel = "HHR LS"
            Case "A2"
                MyModel = "HHR LT"
            Case "C1"
                MyModel = "1500"
            Case "C2"
                MyModel = "2500"
            Case "C3"
                MyModel = "3500"

            Case "C5"
                MyModel = "3 TON"
            Case "C6"
                MyModel = "1500"
            Case "C7"
                MyModel = "2500"
            Case "C8"
                MyModel = "3500"
            Case "E1"
                MyModel = "TRACKER"

            Case "E6"
                MyModel = "TRACKER"
            Case "G1"
                MyModel = "EXPRESS 1500"
            Case "G2"
                MyModel = "EXPRESS 2500"
            Case "G3"
                MyModel = "EXPRESS 3500"
            Case "G6"
                MyModel = "EXPRESS 1500"
            Case "G7"
                MyModel = "EXPRESS 2500"
            Case "G8"
                MyModel = "EXPRESS 3500"


            Case "H1"
                MyModel = "EXPRESS 1500"
            Case "H2"
                MyModel = "EXPRESS 2500"
            Case "H6"
                MyModel = "EXPRESS 1500"
            Case "H7"
                MyModel = "EXPRESS 2500"


            Case "J1"
                MyModel = "TRACKER"
            Case "J2"
                MyModel = "TRACKER"
            Case "J6"
                MyModel = "TRACKER"
            Case "J7"
                MyModel = "TRACKER"

            Case "K1"
                MyModel = "1500"
            Case "K2"
                MyModel = "2500"
            Case "K3"
                MyModel = "3500"

            Case "K5"
                MyModel = "3 TON"
            Case "K6"
                MyModel = "1500"
            Case "K7"
                MyModel = "2500"
            Case "K8"
                MyModel = "3500"

            Case "L1"
                ' A WMI of "2CN" gives EQUINOX and any other WMI gives ASTRO. L7 skips this check
                ' and is always EQUINOX.
                Select Case WMI.ToString()
                    Case "2CN"
                        MyModel = "EQUINOX"
                    Case Else
                        MyModel = "ASTRO"
                End Select

            Case "L2"
                Select Case WMI.ToString()
                    Case "2CN"
                        MyModel = "EQUINOX"
                    Case Else
                        MyModel = "ASTRO"
                End Select


            Case "L6"
                Select Case WMI.ToString()
                    Case "2CN"
                        MyModel = "EQUINOX"
                    Case Else
                        MyModel = "ASTRO"
                End Select

            Case "L7"
                MyModel = "EQUINOX"
            Case "M1"
                MyModel = "ASTRO"
            Case "M6"
                MyModel = "ASTRO"
            Case "S1"
                MyModel = "S10 / BLAZER / COLORADO"
            Case "S6"
                MyModel = "S10 / BLAZER / COLORADO"
            Case "T1"
                MyModel = "S10 / BLAZER / COLORADO"

            Case "T6"
                MyModel = "S10 / BLAZER / COLORADO"
            Case "U0"
                Select Case MyYear.ToString()
                    ' Clauses are tested in order as text ranges. "2003" and "03" match here and
                    ' give VENTURE. "2005" falls through to the next clause and gives UPLANDER. A
                    ' year such as "2007" matches no range and falls to VENTURE.
                    Case "1982" To "2004", "00" To "04", "82" To "99"
                        MyModel = "VENTURE"
                    Case "2005" To "2006", "05" To "06"
                        MyModel = "UPLANDER"
                    Case Else
                        MyModel = "VENTURE"
                End Select
            Case "U1"
                MyModel = "VENTURE"
            Case "U2"
                ' Uses the same year split as U0.
                Select Case MyYear.ToString()
                    Case "1982" To "2004", "00" To "04", "82" To "99"
                        MyModel = "VENTURE"
                    Case "2005" To "2006", "05" To "06"
                        MyModel = "UPLANDER"
                    Case Else
                        MyModel = "VENTURE"
                End Select


            Case "U3"
                MyModel = "UPLANDER"


            Case "V0"
                MyModel = "VENTURE / UPLANDER"


            Case "V1"
                MyModel = "VENTURE / UPLANDER"
            Case "V2"
                MyModel = "VENTURE / UPLANDER"
            Case "V3"
                MyModel = "VENTURE / UPLANDER"
            Case "X0"
                MyModel = "VENTURE"

            Case "X1"
                MyModel = "VENTURE"
            Case "X2"
                MyModel = "VENTURE"
            Case "X3"
                MyModel = "UPLANDER"
            ' Any unlisted pair, such as "C4", marks the model as unrecognised and returns
            ' "UNKNOWN".
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
        End Select

        ' These lines override the True set at the start. Every call therefore returns an empty
        ' body with BodyIsOK False, whatever the model result.
        BodyIsOK = False
        MyBody = ""
    End Sub


End Module
