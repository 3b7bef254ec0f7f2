' Decodes a vehicle model name and body style from three code characters and returns them through
' ByRef arguments, together with two success flags. GetMERC_Primary joins the characters into one
' key and looks it up in Select Case branches that act as a table. Option Compare Text makes these
' string comparisons ignore case, so lowercase input still matches the uppercase codes.
Option Compare Text

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Only POS5, POS6 and POS7 choose the result. On a match, MyModel and MyBody are overwritten;
    ''' on no match, both flags become False.
    ''' </summary>
    Private Sub GetMERC_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

        ' Both flags start True so that a matching branch reports success without setting them.
        ' Only the fallback branch clears them.
        ModelIsOk = True : BodyIsOK = True

        ' Joining three Chars gives a three-letter String key. For example, 'U', '5' and '6' give
        ' "U56", which selects MARINER with the body 4 DR MPV.
        Select Case (POS5 & POS6 & POS7).ToString
            Case ("M75") : MyModel = "GRAND MARQUIS LS" : MyBody = "4 DR SEDAN"
            Case ("M75") : MyModel = "MARAUDER" : MyBody = "4 DR SEDAN"
            ' Any key other than M75 falls through to this nested Select Case, which holds the
            ' rest of the table.
            Case Else
                Select Case (POS5 & POS6 & POS7).ToString
                    Case ("A20") : MyModel = "MONTEREY" : MyBody = "4 DR MPV"
                    Case ("A21") : MyModel = "MONTEREY" : MyBody = "4 DR MPV"
                    Case ("A22") : MyModel = "MONTEREY" : MyBody = "4 DR MPV"
                    Case ("A23") : MyModel = "MONTEREY" : MyBody = "4 DR MPV"
                    Case ("M07") : MyModel = "MILAN" : MyBody = "4 DR SEDAN"
                    Case ("M08") : MyModel = "MILAN " : MyBody = "4 DR SEDAN"
                    Case ("M40") : MyModel = "MONTEGO" : MyBody = "4 DR SEDAN"
                    Case ("M41") : MyModel = "MONTEGO" : MyBody = "4 DR SEDAN"
                    Case ("M42") : MyModel = "MONTEGO" : MyBody = "4 DR SEDAN"
                    Case ("M43") : MyModel = "MONTEGO" : MyBody = "4 DR SEDAN"
                    Case ("M50") : MyModel = "SABLE GS" : MyBody = "4 DR SEDAN"
                    Case ("M53") : MyModel = "SABLE LS" : MyBody = "4 DR SEDAN"
                    Case ("M55") : MyModel = "SABLE LS" : MyBody = "4 DR SEDAN"
                    Case ("M58") : MyModel = "SABLE GS" : MyBody = "4 DR WAGON"
                    Case ("M59") : MyModel = "SABLE LS" : MyBody = "4 DR WAGON"
                    Case ("M70") : MyModel = "GRAND MARQUIS" : MyBody = "4 DR SEDAN"
                    Case ("M74") : MyModel = "GRAND MARQUIS GS" : MyBody = "4 DR SEDAN"
                    Case ("M79") : MyModel = "MARAUDER" : MyBody = "4 DR SEDAN"
                    Case ("T60") : MyModel = "COUGAR" : MyBody = "3 DR COUPE"
                    Case ("T61") : MyModel = "COUGAR" : MyBody = "3 DR COUPE"
                    Case ("T62") : MyModel = "COUGAR" : MyBody = "3 DR COUPE"
                    Case ("U36") : MyModel = "MOUNTAINEER" : MyBody = "4 DR MPV"
                    Case ("U37") : MyModel = "MOUNTAINEER" : MyBody = "4 DR MPV"
                    Case ("U38") : MyModel = "MOUNTAINEER" : MyBody = "4 DR MPV"
                    Case ("U46") : MyModel = "MOUNTAINEER" : MyBody = "4 DR MPV"
                    Case ("U47") : MyModel = "MOUNTAINEER" : MyBody = "4 DR MPV"
                    Case ("U48") : MyModel = "MOUNTAINEER" : MyBody = "4 DR MPV"
                    Case ("U56") : MyModel = "MARINER" : MyBody = "4 DR MPV"
                    Case ("U57") : MyModel = "MARINER" : MyBody = "4 DR MPV"
                    Case ("U66") : MyModel = "MOUNTAINEER" : MyBody = "4 DR MPV"
                    Case ("U76") : MyModel = "MOUNTAINEER" : MyBody = "4 DR MPV"
                    Case ("U86") : MyModel = "MOUNTAINEER" : MyBody = "4 DR MPV"
                    Case ("V11") : MyModel = "VILLAGER" : MyBody = "WAGON"
                    Case ("V12") : MyModel = "VILLAGER" : MyBody = "WAGON"
                    Case ("V14") : MyModel = "VILLAGER" : MyBody = "WAGON"
                    ' An unrecognised key, such as "Z99", sets MyModel to UNKNOWN, blanks MyBody
                    ' and clears both flags so the caller can tell that decoding failed.
                    Case Else : ModelIsOk = False : MyModel = "UNKNOWN" : BodyIsOK = False : MyBody = ""
                End Select
        End Select

    End Sub


End Module
