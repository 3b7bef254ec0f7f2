' Decodes Mazda vehicle identification characters into a model name and body style by matching
' fixed character positions against hard-coded tables, writing results back through ByRef
' parameters. Both routines take the same parameter list, so a caller can pick either one and read
' MyModel, MyBody, ModelIsOK and BodyIsOK the same way afterwards. Option Compare Text makes every
' Select Case string comparison here case-insensitive, so a lowercase key such as "bk12f" matches
' "BK12F". Neither routine reads WMI or MyYear, and neither touches MyYear.
Option Compare Text

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Looks up a five-character key built from positions 4 through 8 and sets MyModel and MyBody.
    ''' MyMake is never assigned here, so whatever value the caller passed in is what it gets back.
    ''' </summary>
    Private Sub GetMAZD_Primary(
                        ByVal WMI As String,
                        ByVal POS4 As Char,
                        ByVal POS5 As Char,
                        ByVal POS6 As Char,
                        ByVal POS7 As Char,
                        ByVal POS8 As Char,
                        ByRef MyMake As String,
                        ByRef MyModel As String,
                        ByRef MyBody As String,
                        ByRef MyYear As String,
                        ByRef ModelIsOK As Boolean,
                        ByRef BodyIsOK As Boolean
                        )


        ' Both flags start True, and only the Case Else branch clears them, so every path leaves
        ' them holding a definite value.
        ModelIsOK = True
        BodyIsOK = True

        ' Concatenating Char values yields a String, so the key is always exactly five characters.
        ' For example, 'B','K','1','2','F' gives "BK12F", which is Mazda 3 with a 4 DR SEDAN body.
        Dim POS458 = (POS4 & POS5 & POS6 & POS7 & POS8).ToString

        ' Each key appears once in the table, so at most one Case matches. Under Option Compare
        ' Text the match ignores letter case.
        Select Case POS458
            Case "BJ222" : MyModel = "PROTÉGÉ" : MyBody = "4 DR SEDAN"
            Case "BJ224" : MyModel = "PROTÉGÉ" : MyBody = "4 DR SEDAN"
            Case "BJ225" : MyModel = "PROTÉGÉ" : MyBody = "4 DR SEDAN"
            Case "BJ226" : MyModel = "PROTÉGÉ" : MyBody = "4 DR SEDAN"
            Case "BJ227" : MyModel = "PROTÉGÉ" : MyBody = "4 DR SEDAN"
            Case "BJ228" : MyModel = "PROTÉGÉ" : MyBody = "4 DR SEDAN"
            Case "BJ245" : MyModel = "PROTÉGÉ" : MyBody = "5 DR HATCH"
            Case "BJ246" : MyModel = "PROTÉGÉ" : MyBody = "5 DR HATCH"
            Case "BK123" : MyModel = "3" : MyBody = "4 DR SEDAN"
            Case "BK124" : MyModel = "3" : MyBody = "4 DR SEDAN"
            Case "BK12F" : MyModel = "3" : MyBody = "4 DR SEDAN"
            Case "BK12G" : MyModel = "3" : MyBody = "4 DR SEDAN"
            Case "BK143" : MyModel = "3" : MyBody = "5 DR HATCH"
            Case "BK144" : MyModel = "3" : MyBody = "5 DR HATCH"
            Case "BK223" : MyModel = "3" : MyBody = "4 DR SEDAN"
            Case "BK22F" : MyModel = "3" : MyBody = "4 DR SEDAN"
            Case "BK243" : MyModel = "3" : MyBody = "5 DR HATCH"
            Case "BK323" : MyModel = "3" : MyBody = "4 DR SEDAN"
            Case "BK324" : MyModel = "3" : MyBody = "4 DR SEDAN"
            Case "BK32F" : MyModel = "3" : MyBody = "4 DR SEDAN"
            Case "BK32G" : MyModel = "3" : MyBody = "4 DR SEDAN"
            Case "BK343" : MyModel = "3" : MyBody = "5 DR HATCH"
            Case "BK344" : MyModel = "3" : MyBody = "5 DR HATCH"
            Case "FE17N" : MyModel = "RX-8" : MyBody = "4 DR COUPE"
            Case "FE173" : MyModel = "RX-8" : MyBody = "4 DR COUPE"
            Case "CR29L" : MyModel = "5" : MyBody = "4 DR WAGON"
            Case "CR19L" : MyModel = "5" : MyBody = "4 DR WAGON"
            Case "CR293" : MyModel = "5" : MyBody = "4 DR WAGON"
            Case "CR193" : MyModel = "5" : MyBody = "4 DR WAGON"
            Case "FP80C" : MyModel = "6" : MyBody = "4 DR SEDAN"
            Case "FP80D" : MyModel = "6" : MyBody = "4 DR SEDAN"
            Case "FP82D" : MyModel = "6" : MyBody = "WAGON"
            Case "FP84C" : MyModel = "6" : MyBody = "2 DR HATCH"
            Case "GG12L" : MyModel = "6" : MyBody = "4 DR SEDAN"
            Case "GF22C" : MyModel = "626" : MyBody = "4 DR SEDAN"
            Case "GF22D" : MyModel = "626" : MyBody = "4 DR SEDAN"
            Case "GF22E" : MyModel = "626" : MyBody = "4 DR SEDAN"
            Case "GF22F" : MyModel = "626" : MyBody = "4 DR SEDAN"
            Case "HP80C" : MyModel = "6" : MyBody = "4 DR SEDAN"
            Case "HP80D" : MyModel = "6" : MyBody = "4 DR SEDAN"
            Case "HP81C" : MyModel = "6" : MyBody = "4 DR SEDAN"
            Case "HP81D" : MyModel = "6" : MyBody = "4 DR SEDAN"
            Case "HP82D" : MyModel = "6" : MyBody = "WAGON"
            Case "HP83D" : MyModel = "6" : MyBody = "WAGON"
            Case "HP84C" : MyModel = "6" : MyBody = "4 DR HATCH"
            Case "HP84D" : MyModel = "6" : MyBody = "4 DR HATCH"
            Case "HP85C" : MyModel = "6" : MyBody = "5 DR HATCH"
            Case "HP85D" : MyModel = "6" : MyBody = "5 DR HATCH"
            Case "NC15F" : MyModel = "MX-5 MIATA" : MyBody = "2 DR CONV"
            Case "NC25F" : MyModel = "MX-5 MIATA" : MyBody = "2 DR CONV"
            Case "NB353" : MyModel = "MX-5 MIATA" : MyBody = "2 DR CONV"
            Case "NB354" : MyModel = "MX-5 MIATA" : MyBody = "2 DR CONV"
            Case "TA221" : MyModel = "MILLENIA" : MyBody = "4 DR SEDAN"
            Case "TA222" : MyModel = "MILLENIA" : MyBody = "4 DR SEDAN"
            ' Any key not listed, including one of the right length but with an unlisted suffix
            ' such as "BK125", clears both flags and sets MyModel to "UNKNOWN" and MyBody to an
            ' empty string.
            Case Else : ModelIsOK = False : MyModel = "UNKNOWN" : BodyIsOK = False : MyBody = ""
        End Select

    End Sub

    ''' <summary>
    ''' Same calling contract as GetMAZD_Primary, but the key is built only from positions 5 through
    ''' 7. POS4 and POS8 are accepted and ignored.
    ''' </summary>
    Private Sub GetMAZD_MPV_Primary(
                        ByVal WMI As String,
                        ByVal POS4 As Char,
                        ByVal POS5 As Char,
                        ByVal POS6 As Char,
                        ByVal POS7 As Char,
                        ByVal POS8 As Char,
                        ByRef MyMake As String,
                        ByRef MyModel As String,
                        ByRef MyBody As String,
                        ByRef MyYear As String,
                        ByRef ModelIsOK As Boolean,
                        ByRef BodyIsOK As Boolean
                        )


        ModelIsOK = True
        BodyIsOK = True
        ' MyMake is set before the lookup, so it comes back as "MAZD" even when the key is unknown
        ' and both flags end up False.
        MyMake = "MAZD"

        ' The key is three characters. For example, 'Z','0','6' gives "Z06", which maps to TRIBUTE
        ' ES with a 4 DR WAGON body.
        Dim POS567 = (POS5 & POS6 & POS7).ToString

        ' Several keys share one result; "R12", "R13", "R16", "R17", "R46" and "R47" all map to
        ' B-SERIES PICKUP. Adding a key therefore means adding a new Case line rather than
        ' changing an existing one.
        Select Case POS567
            Case "R12" : MyModel = "B-SERIES" : MyBody = "PICKUP"
            Case "R13" : MyModel = "B-SERIES" : MyBody = "PICKUP"
            Case "R16" : MyModel = "B-SERIES" : MyBody = "PICKUP"
            Case "R17" : MyModel = "B-SERIES" : MyBody = "PICKUP"
            Case "R46" : MyModel = "B-SERIES" : MyBody = "PICKUP"
            Case "R47" : MyModel = "B-SERIES" : MyBody = "PICKUP"
            Case "U06" : MyModel = "TRIBUTE DX" : MyBody = "4 DR WAGON"
            Case "U07" : MyModel = "TRIBUTE DX" : MyBody = "4 DR WAGON"
            Case "U08" : MyModel = "TRIBUTE LX" : MyBody = "4 DR WAGON"
            Case "U09" : MyModel = "TRIBUTE LX" : MyBody = "4 DR WAGON"
            Case "W28" : MyModel = "MPV" : MyBody = "4 DR WAGON"
            Case "Z02" : MyModel = "TRIBUTE DX" : MyBody = "4 DR WAGON"
            Case "Z04" : MyModel = "TRIBUTE LX" : MyBody = "4 DR WAGON"
            Case "Z06" : MyModel = "TRIBUTE ES" : MyBody = "4 DR WAGON"
            Case "Z92" : MyModel = "TRIBUTE DX" : MyBody = "4 DR WAGON"
            Case "Z94" : MyModel = "TRIBUTE LX" : MyBody = "4 DR WAGON"
            Case "Z96" : MyModel = "TRIBUTE ES" : MyBody = "4 DR WAGON"
            ' An unmatched key clears both flags and blanks the body, as in GetMAZD_Primary, while
            ' the make set above stays in place.
            Case Else : ModelIsOK = False : MyModel = "UNKNOWN" : BodyIsOK = False : MyBody = ""
        End Select

    End Sub

End Module
