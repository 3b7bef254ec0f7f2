' Turns four characters of a vehicle identifier into a BMW model name and body style by matching
' them against a fixed table of four-character codes, returning the results through the caller's
' ByRef variables. Option Compare Text makes every string comparison in this file ignore case,
' both in the If chain and in the Select Case on the year. The two success flags start out True
' and are cleared only when no code matches, so a caller can tell a recognised code from an
' unknown one by the flags alone. The year matters for just one code.
Option Compare Text

Imports System.IO.Compression
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Threading.Thread
Imports System.Web.UI
Imports TowAdmin.TowAdminGlobal

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Builds its lookup key from POS4 through POS7 in that order and reads MyYear for a single
    ''' code; it writes MyModel, MyBody and both flags back to the caller through ByRef.
    ''' </summary>
    Private Sub GetBMW_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ' Both flags are set before any matching, so every matched branch reports success without
        ' touching them; only the final Else sets them to False.
        ModelIsOk = True
        BodyIsOK = True
        ' Joining four Chars with & gives a four-character String, so 'A','V','3','3' becomes
        ' "AV33"; changing the order of the positions here changes every key.
        Dim SystemLookup As String = (POS4 & POS5 & POS6 & POS7).ToString
        ' The branches are tested from top to bottom and the first equal key wins. Because of
        ' Option Compare Text, "av33" matches "AV33". Many keys share a result: AV33, AZ33, EV33
        ' and VB13 all give 325i with 4 DR SEDAN.
        If SystemLookup = "AV33" Then
            MyModel = "325i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "AV53" Then
            MyModel = "330i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "AW33" Then
            MyModel = "325i"
            MyBody = "4 DR SW"
        ElseIf SystemLookup = "BL93" Then
            MyModel = "M3"
            MyBody = "2 DR COUPE"
        ElseIf SystemLookup = "AX13" Then
            MyModel = "325i"
            MyBody = "4 DR SW"
        ElseIf SystemLookup = "AZ33" Then
            MyModel = "325i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "BN33" Then
            MyModel = "325Ci"
            MyBody = "2 DR COUPE"
        ElseIf SystemLookup = "BN53" Then
            MyModel = "330Ci"
            MyBody = "2 DR COUPE"
        ElseIf SystemLookup = "BN73" Then
            MyModel = "325Ci"
            MyBody = "2 DR COUPE"
        ElseIf SystemLookup = "BS33" Then
            MyModel = "325Ci"
            MyBody = "2 DR CONV"
        ElseIf SystemLookup = "BS53" Then
            MyModel = "330Ci"
            MyBody = "2 DR CONV"
        ElseIf SystemLookup = "BD33" Then
            MyModel = "325Ci"
            MyBody = "2 DR COUPE"
        ElseIf SystemLookup = "BD53" Then
            MyModel = "330Ci"
            MyBody = "2 DR COUPE"
        ElseIf SystemLookup = "BL93" Then
            MyModel = "M3"
            MyBody = "2 DR COUPE"
        ElseIf SystemLookup = "BR93" Then
            ' This is the one key that reads MyYear. Calling ToString on a Nothing year would
            ' throw, so a year must be set before a BR93 key reaches this point. The year is read
            ' here but never written.
            Select Case MyYear.ToString
                ' Both the four-digit and two-digit year forms are accepted. "2004" or "04" gives
                ' M3Ci, and any other year text gives M3. The body is 2 DR CONV in every case.
                Case "2004", "04"
                    MyModel = "M3Ci"
                    MyBody = "2 DR CONV"
                ' This case gives the same output as Case Else, so a year such as "2007" or an
                ' empty string also ends up as M3 with 2 DR CONV.
                Case "2005", "2006", "05", "06"
                    MyModel = "M3"
                    MyBody = "2 DR CONV"
                Case Else
                    MyModel = "M3"
                    MyBody = "2 DR CONV"
            End Select
        ElseIf SystemLookup = "BT33" Then
            MyModel = "Z4 ROADSTER 2.5i"
            MyBody = "2 DR CONV"
        ElseIf SystemLookup = "BT53" Then
            MyModel = "Z4 ROADSTER 3.0i"
            MyBody = "2 DR CONV"
        ElseIf SystemLookup = "BV13" Then
            MyModel = "325Ci"
            MyBody = "2 DR COUPE"
        ElseIf SystemLookup = "BW33" Then
            MyModel = "325Ci"
            MyBody = "2 DR COUPE"
        ElseIf SystemLookup = "BW53" Then
            MyModel = "330Ci"
            MyBody = "2 DR COUPE"
        ElseIf SystemLookup = "CK73" Then
            MyModel = "Z3 COUPE 3.0"
            MyBody = "2 DR HB"
        ElseIf SystemLookup = "CL93" Then
            MyModel = "M ROADSTER"
            MyBody = "2 DR CONV"
        ElseIf SystemLookup = "CN93" Then
            MyModel = "M COUPE"
            MyBody = "2 DR HB"
        ElseIf SystemLookup = "CN33" Then
            MyModel = "Z3 ROADSTER 2.5"
            MyBody = "2 DR CONV"
        ElseIf SystemLookup = "CN53" Then
            MyModel = "Z3 ROADSTER 3.0"
            MyBody = "2 DR CONV"
        ElseIf SystemLookup = "DE93" Then
            MyModel = "M5"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "DN53" Then
            MyModel = "545i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "DN63" Then
            MyModel = "540iA"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "DN63" Then
            MyModel = "540iA"
            MyBody = "SW"
        ElseIf SystemLookup = "DS33" Then
            MyModel = "525i"
            MyBody = "4 DR SW"
        ElseIf SystemLookup = "DS43" Then
            MyModel = "525i"
            MyBody = "4 DR SW"
        ElseIf SystemLookup = "DT33" Then
            MyModel = "525i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "DT43" Then
            MyModel = "525iA"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "DT53" Then
            MyModel = "530i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "DT63" Then
            MyModel = "530iA"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "EH13" Then
            ' Worked example: the positions 'E','H','1','3' form "EH13", which gives 650Ci with 2
            ' DR COUPE, and both flags stay True.
            MyModel = "650Ci"
            MyBody = "2 DR COUPE"
        ElseIf SystemLookup = "EJ13" Then
            MyModel = "Z8 ROADSTER"
            MyBody = "2 DR CONV"
        ElseIf SystemLookup = "EH73" Then
            MyModel = "645i"
            MyBody = "2 DR COUPE"
        ElseIf SystemLookup = "EK13" Then
            MyModel = "650i"
            MyBody = "2 DR CONV"
        ElseIf SystemLookup = "EK73" Then
            MyModel = "645Ci"
            MyBody = "2 DR CONV"
        ElseIf SystemLookup = "EN33" Then
            MyModel = "325i"
            MyBody = "4 DR SW"
        ElseIf SystemLookup = "EP33" Then
            MyModel = "325xi"
            MyBody = "4 DR SW"
        ElseIf SystemLookup = "ET37" Then
            MyModel = "325iA"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "EU33" Then
            MyModel = "325xi"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "EV33" Then
            MyModel = "325i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "EV53" Then
            MyModel = "330i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "EW53" Then
            MyModel = "330xi"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "FA13" Then
            ' Every X5 key from FA13 to FB93 reports the body as SAV; only the engine suffix in
            ' the model text differs between them.
            MyModel = "X5 3.0i"
            MyBody = "SAV"
        ElseIf SystemLookup = "FA53" Then
            MyModel = "X5 3.0i"
            MyBody = "SAV"
        ElseIf SystemLookup = "FA93" Then
            MyModel = "X5 4.8is"
            MyBody = "SAV"
        ElseIf SystemLookup = "FB33" Then
            MyModel = "X5 4.4i"
            MyBody = "SAV"
        ElseIf SystemLookup = "FB53" Then
            MyModel = "X5 4.4i"
            MyBody = "SAV"
        ElseIf SystemLookup = "FB93" Then
            MyModel = "X5 4.6is"
            MyBody = "SAV"
        ElseIf SystemLookup = "GG83" Then
            ' The 7-series keys beginning with G or H all give 4 DR SEDAN; several of them, such
            ' as GH83, GH03, GJ03 and GK93, give the same 740Li model.
            MyModel = "740i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "GH83" Then
            MyModel = "740Li"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "GH03" Then
            MyModel = "740Li"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "GJ03" Then
            MyModel = "740Li"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "GK93" Then
            MyModel = "740Li"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "GL63" Then
            MyModel = "745i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "GL83" Then
            MyModel = "760i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "GN63" Then
            MyModel = "745Li"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "GN83" Then
            MyModel = "760Li"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "HL03" Then
            MyModel = "760i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "HL83" Then
            MyModel = "750I"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "HN83" Then
            MyModel = "750Li"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "HN83" Then
            MyModel = "760Li"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "NA53" Then
            MyModel = "525i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "NA73" Then
            MyModel = "530i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "NB33" Then
            MyModel = "545i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "NB53" Then
            MyModel = "550i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "NB93" Then
            MyModel = "M5"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "NE53" Then
            MyModel = "525i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "NE73" Then
            MyModel = "530i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "NF33" Then
            MyModel = "525xi"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "NF73" Then
            MyModel = "530xi"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "NN73" Then
            MyModel = "530xi"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "PA73" Then
            ' The two X3 keys are the only ones that give the 4 DR MPV body.
            MyModel = "X3 2.5i"
            MyBody = "4 DR MPV"
        ElseIf SystemLookup = "PA93" Then
            MyModel = "X3 3.0i"
            MyBody = "4 DR MPV"
        ElseIf SystemLookup = "VB13" Then
            MyModel = "325i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "VB33" Then
            MyModel = "330i"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "VD13" Then
            MyModel = "325xi"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "VD33" Then
            MyModel = "330xi"
            MyBody = "4 DR SEDAN"
        ElseIf SystemLookup = "VT13" Then
            ' This is the last listed key. Any key after it in the alphabet, or one never listed,
            ' falls through to the Else branch.
            MyModel = "325xi"
            MyBody = "4 DR SW"
        Else
            ' Any unmatched key, for example "ZZ99", clears both flags and overwrites the caller's
            ' MyModel with "UNKNOWN" and MyBody with an empty string. Whatever the caller passed
            ' in for these is lost, so callers should check the flags rather than the text to tell
            ' a hit from a miss.
            ModelIsOk = False
            BodyIsOK = False
            MyModel = "UNKNOWN"
            MyBody = ""
        End If
    End Sub


End Module
