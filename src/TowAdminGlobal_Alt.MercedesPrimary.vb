' Turns four characters, passed as POS4 through POS7, into a model name and a body style. Both
' come back through ByRef arguments, chosen by one Select Case on the characters joined together.
' A few keys also read the caller's MyYear text to choose between variants, so MyYear must be
' filled before the call whenever those keys can occur. The two Boolean arguments report whether
' the key was recognised: they start True, and only the fallback branch clears them, which also
' sets MyModel to UNKNOWN and empties MyBody. Option Compare Text governs every string comparison
' here, so keys match regardless of letter case and year ranges compare as text, not numbers.
Option Compare Text

Imports System.Data.SqlClient
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports TowAdmin.ExceptionReports
Imports Telerik.WinControls.UI.Export

Partial Module TowAdminGlobal_Alt


    ''' <summary>
    ''' The only values written are MyModel, MyBody, ModelIsOk and BodyIsOK. MyYear is only read,
    ''' and only inside the year-dependent branches, so a caller may pass any variable for it when
    ''' those keys cannot occur.
    ''' </summary>
    Private Sub GetMERZ_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)


        ' Both flags are set on every call, so a False left in the caller's variables from an
        ' earlier lookup does not carry over; every matched Case keeps them True.
        ModelIsOk = True
        BodyIsOK = True

        ' Joining Char values with & gives a String, so "A", "B", "5", "4" become "AB54". Under
        ' Option Compare Text, "ab54" matches too. Each key appears once; a duplicate Case added
        ' later would never run, because Select Case stops at the first match.
        Select Case (POS4 & POS5 & POS6 & POS7).ToString

            Case "AB54"
                MyModel = "ML320"
                MyBody = "4 DR MPV"

            Case "AB57"
                MyModel = "ML350"
                MyBody = "4 DR MPV"

            Case "AB72"
                MyModel = "ML430"
                MyBody = "4 DR MPV"

            Case "AB74"
                MyModel = "ML55 AMG"
                MyBody = "4 DR MPV"

            Case "AB75"
                MyModel = "ML500"
                MyBody = "4 DR MPV"

            ' Several different keys give the same result, as AJ00 and AJ76 both do here, so the
            ' mapping is many-to-one and a key cannot be recovered from MyModel.
            Case "AJ00"
                MyModel = "SLR"
                MyBody = "2 DR COUPE"

            Case "AJ76"
                MyModel = "SLR"
                MyBody = "2 DR COUPE"

            ' BB75 gives exactly the same model and body as AB75.
            Case "BB75"
                MyModel = "ML500"
                MyBody = "4 DR MPV"

            Case "CB65"
                MyModel = "R350"
                MyBody = "4 DR MPV"

            Case "CB75"
                MyModel = "R500"
                MyBody = "4 DR MPV"

            Case "DJ75"
                MyModel = "CLS500"
                MyBody = "4 DR COUPE"

            Case "DJ76"
                MyModel = "CLS55 AMG"
                MyBody = "4 DR COUPE"

            Case "FA68"
                MyModel = "SL500R"
                MyBody = "2 DR COUPE"

            Case "FA76"
                MyModel = "SL600R"
                MyBody = "2 DR COUPE"

            Case "JF65"
                MyModel = "E320W"
                MyBody = "4 DR SEDAN"

            Case "JF70"
                MyModel = "E430W"
                MyBody = "4 DR SEDAN"

            Case "JF74"
                MyModel = "E55 AMG"
                MyBody = "4 DR SEDAN"

            Case "JF82"
                MyModel = "E320W"
                MyBody = "4 DR SEDAN"

            Case "JF83"
                MyModel = "E430W"
                MyBody = "4 DR SEDAN"

            ' JH65 and JH82 share their digits with JF65 and JF82 but return E320 with a wagon
            ' body instead of E320W with a sedan body.
            Case "JH65"
                MyModel = "E320"
                MyBody = "4 DR SW"

            Case "JH82"
                MyModel = "E320"
                MyBody = "4 DR SW"

            ' KK49 and KK65 both return SLK320 coupe; only KK66 differs, giving a roadster body.
            Case "KK49"
                MyModel = "SLK320"
                MyBody = "2 DR COUPE"

            Case "KK65"
                MyModel = "SLK320"
                MyBody = "2 DR COUPE"

            Case "KK66"
                MyModel = "SLK32 AMG"
                MyBody = "2 DR ROADSTER"

            ' The LJ and LK keys share their trailing digits (65, 70, 74) and models, and differ
            ' only in body: coupe for LJ, cabriolet for LK.
            Case "LJ65"
                MyModel = "CLK320"
                MyBody = "2 DR COUPE"

            Case "LJ70"
                MyModel = "CLK430"
                MyBody = "2 DR COUPE"

            Case "LJ74"
                MyModel = "CLK55 AMG"
                MyBody = "2 DR COUPE"

            Case "LK65"
                MyModel = "CLK320"
                MyBody = "2 DR CABRIOLET"

            Case "LK70"
                MyModel = "CLK430"
                MyBody = "2 DR CABRIOLET"

            Case "LK74"
                MyModel = "CLK55 AMG"
                MyBody = "2 DR CABRIOLET"

            Case "NF67"
                MyModel = "S350"
                MyBody = "4 DR SEDAN"

            Case "NF70"
                MyModel = "S430"
                MyBody = "4 DR SEDAN"

            Case "NF83"
                MyModel = "S430"
                MyBody = "4 DR SEDAN"

            ' MyYear.ToString runs here, so MyYear must not be Nothing when the key is NG70 or any
            ' other year-dependent key; calling ToString on Nothing raises NullReferenceException.
            Case "NG70"
                Select Case MyYear.ToString

                    ' These are string ranges. "2002" matches "2001" To "2003" because it sorts
                    ' between them, and both four-digit and two-digit year forms are listed so
                    ' either format is accepted. A value such as "02A" also sorts inside "01" To
                    ' "03" and would match.
                    Case "2001" To "2003", "01" To "03"
                        MyModel = "S430V"
                        MyBody = "4 DR SEDAN"

                    Case "2004" To "2006", "04" To "06"
                        MyModel = "S430"
                        MyBody = "4 DR SEDAN"

                    ' Years outside 2001 to 2006, such as "2007" or "99", land here and get the
                    ' same result as the 2004 to 2006 branch, so only 2001 to 2003 produce the
                    ' V-suffixed model.
                    Case Else
                        MyModel = "S430"
                        MyBody = "4 DR SEDAN"
                End Select

            ' NG74 comes before NG73. Order among these cases does not change results, because
            ' every key is distinct.
            Case "NG74"
                MyModel = "S55 AMG"
                MyBody = "4 DR SEDAN"

            Case "NG73"
                MyModel = "S55 AMG"
                MyBody = "4 DR SEDAN"

            Case "NG75"
                Select Case MyYear.ToString

                    Case "2001" To "2003", "01" To "03"
                        MyModel = "S500V"
                        MyBody = "4 DR SEDAN"

                    Case "2004" To "2006", "04" To "06"
                        MyModel = "S500"
                        MyBody = "4 DR SEDAN"

                    Case Else
                        MyModel = "S500"
                        MyBody = "4 DR SEDAN"
                End Select

            Case "NG78"
                MyModel = "S600"
                MyBody = "4 DR SEDAN"

            ' Same three-way year split as NG70: S600V for 2001 to 2003, and S600 for every other
            ' year.
            Case "NG76"
                Select Case MyYear.ToString

                    Case "2001" To "2003", "01" To "03"
                        MyModel = "S600V"
                        MyBody = "4 DR SEDAN"

                    Case "2004" To "2006", "04" To "06"
                        MyModel = "S600"
                        MyBody = "4 DR SEDAN"

                    Case Else
                        MyModel = "S600"
                        MyBody = "4 DR SEDAN"
                End Select

            Case "NG79"
                MyModel = "S65 AMG"
                MyBody = "4 DR SEDAN"

            ' NG83 repeats NG70's year mapping exactly, and NG84 below repeats NG75's.
            Case "NG83"
                Select Case MyYear.ToString

                    Case "2001" To "2003", "01" To "03"
                        MyModel = "S430V"
                        MyBody = "4 DR SEDAN"

                    Case "2004" To "2006", "04" To "06"
                        MyModel = "S430"
                        MyBody = "4 DR SEDAN"

                    Case Else
                        MyModel = "S430"
                        MyBody = "4 DR SEDAN"
                End Select

            Case "NG84"
                Select Case MyYear.ToString

                    Case "2001" To "2003", "01" To "03"
                        MyModel = "S500V"
                        MyBody = "4 DR SEDAN"

                    Case "2004" To "2006", "04" To "06"
                        MyModel = "S500"
                        MyBody = "4 DR SEDAN"

                    Case Else
                        MyModel = "S500"
                        MyBody = "4 DR SEDAN"
                End Select

            Case "PJ74"
                MyModel = "CL55 AMG"
                MyBody = "2 DR COUPE"

            Case "PJ75"
                MyModel = "CL500"
                MyBody = "2 DR COUPE"

            Case "PJ76"
                MyModel = "CL600"
                MyBody = "2 DR COUPE"

            Case "PJ78"
                MyModel = "CL600"
                MyBody = "2 DR COUPE"

            Case "PJ79"
                MyModel = "CL65 AMG"
                MyBody = "2 DR COUPE"

            Case "RF40"
                MyModel = "C230"
                MyBody = "4 DR SEDAN"

            Case "RF52"
                MyModel = "C230 SPORT"
                MyBody = "4 DR SEDAN"

            Case "RF54"
                MyModel = "C280"
                MyBody = "4 DR SEDAN"

            Case "RF56"
                MyModel = "C350 SPORT"
                MyBody = "4 DR SEDAN"

            Case "RF61"
                MyModel = "C240"
                MyBody = "4 DR SEDAN"

            Case "RF64"
                ' The four-digit and two-digit ranges both cover 2002 to 2005, so "2002" and "02"
                ' alike give C230W. Keep both forms in mind when changing these ranges.
                Select Case MyYear.ToString

                    ' The 2001 result is the same as Case Else; only 2002 to 2005 change the
                    ' model. For example, MyYear "2004" gives C230W, while "2006" gives C320.
                    Case "2001", "01"
                        MyModel = "C320"
                        MyBody = "4 DR SEDAN"

                    Case "2002" To "2005", "02" To "05"
                        MyModel = "C230W"
                        MyBody = "4 DR SEDAN"


                    Case Else
                        MyModel = "C320"
                        MyBody = "4 DR SEDAN"
                End Select

            Case "RF65"
                MyModel = "C32 AMG"
                MyBody = "4 DR SEDAN"

            Case "RF76"
                MyModel = "C55 AMG"
                MyBody = "4 DR SEDAN"

            Case "RF81"
                MyModel = "C240"
                MyBody = "4 DR SEDAN"

            Case "RF84"
                MyModel = "C320"
                MyBody = "4 DR SEDAN"

            Case "RF92"
                MyModel = "C280"
                MyBody = "4 DR SEDAN"

            ' The RH keys reuse the digits of RF61, RF64, RF81 and RF84 but return S-suffixed
            ' models with a 4 DR SW body, and they never consult the year.
            Case "RH61"
                MyModel = "C240S"
                MyBody = "4 DR SW"

            Case "RH64"
                MyModel = "C320S"
                MyBody = "4 DR SW"

            Case "RH81"
                MyModel = "C240S"
                MyBody = "4 DR SW"

            Case "RH84"
                MyModel = "C320S"
                MyBody = "4 DR SW"

            Case "RN40"
                MyModel = "C230"
                MyBody = "2 DR COUPE"

            Case "RN47"
                MyModel = "C230K"
                MyBody = "2 DR COUPE"

            Case "RN64"
                MyModel = "C320 SPORT"
                MyBody = "2 DR COUPE"

            Case "SK74"
                MyModel = "SL55 AMG"
                MyBody = "2 DR COUPE"

            Case "SK75"
                MyModel = "SL500 ROADSTER"
                MyBody = "2 DR COUPE"

            ' Here the year changes the body, not the model: 2006 gives a coupe, 2004 to 2005 a
            ' convertible, and any other year a body of just "2 DR" with no style word.
            Case "SK76"
                Select Case MyYear.ToString

                    ' The single-year case comes before the range, but the two never overlap, so
                    ' swapping them would not change any result.
                    Case "2006", "06"
                        MyModel = "SL600"
                        MyBody = "2 DR COUPE"

                    Case "2004" To "2005", "04" To "05"
                        MyModel = "SL600"
                        MyBody = "2 DR CONV"

                    Case Else
                        MyModel = "SL600"
                        MyBody = "2 DR"
                End Select

            Case "SK79"
                MyModel = "SL65 AMG"
                MyBody = "2 DR COUPE"

            Case "TJ56"
                MyModel = "CLK350"
                MyBody = "2 DR COUPE"

            Case "TJ65"
                MyModel = "CLK320"
                MyBody = "2 DR COUPE"

            Case "TJ75"
                MyModel = "CLK500"
                MyBody = "2 DR COUPE"

            Case "TJ76"
                MyModel = "CLK55 AMG"
                MyBody = "2 DR COUPE"

            Case "TK56"
                MyModel = "CLK350"
                MyBody = "2 DR COUPE"

            Case "TK65"
                MyModel = "CLK320A"
                MyBody = "2 DR CABRIOLET"

            ' Both model and body move with the year: 2004 to 2005 gives CLK500A cabriolet, 2006
            ' gives CLK500 coupe, and other years give CLK500 with a bare "2 DR" body.
            Case "TK75"
                Select Case MyYear.ToString

                    Case "2006", "06"
                        MyModel = "CLK500"
                        MyBody = "2 DR COUPE"

                    Case "2004" To "2005", "04" To "05"
                        MyModel = "CLK500A"
                        MyBody = "2 DR CABRIOLET"

                    Case Else
                        MyModel = "CLK500"
                        MyBody = "2 DR"
                End Select

            Case "TK76"
                MyModel = "CLK55 AMG"
                MyBody = "2 DR"

            Case "UF26"
                MyModel = "E320"
                MyBody = "4 DR SEDAN"

            Case "UF56"
                MyModel = "E350"
                MyBody = "4 DR SEDAN"

            Case "UF65"
                MyModel = "E320W"
                MyBody = "4 DR SEDAN"

            Case "UF76"
                MyModel = "E55 AMG"
                MyBody = "4 DR SEDAN"

            ' Only the model varies here, E500W for 2004 to 2005 and E500 otherwise; every branch
            ' returns 4 DR SEDAN.
            Case "UF70"
                Select Case MyYear.ToString

                    Case "2006", "06"
                        MyModel = "E500"
                        MyBody = "4 DR SEDAN"

                    Case "2004" To "2005", "04" To "05"
                        MyModel = "E500W"
                        MyBody = "4 DR SEDAN"


                    Case Else
                        MyModel = "E500"
                        MyBody = "4 DR SEDAN"
                End Select

            Case "UF82"
                MyModel = "E320"
                MyBody = "4 DR SEDAN"

            Case "UF83"
                MyModel = "E500"
                MyBody = "4 DR SEDAN"

            Case "UF87"
                MyModel = "E350"
                MyBody = "4 DR SEDAN"

            Case "UH56"
                MyModel = "E350"
                MyBody = "4 DR SW"

            Case "UH65"
                MyModel = "E320"
                MyBody = "4 DR SW"

            Case "UH70"
                MyModel = "E500"
                MyBody = "4 DR SEDAN"

            ' The model stays E55 AMG for every year. 2006 gives 4 DR SW, 2004 to 2005 gives 4 DR
            ' SEDAN, and any other year, for example "2003", leaves just "4 DR".
            Case "UH76"
                Select Case MyYear.ToString

                    Case "2006", "06"
                        MyModel = "E55 AMG"
                        MyBody = "4 DR SW"

                    Case "2004" To "2005", "04" To "05"
                        MyModel = "E55 AMG"
                        MyBody = "4 DR SEDAN"

                    Case Else
                        MyModel = "E55 AMG"
                        MyBody = "4 DR"
                End Select


            Case "UH82"
                MyModel = "E320"
                MyBody = "4 DR SW"

            ' Same year-to-body pattern as UH76, with E500 as the model in every branch.
            Case "UH83"
                Select Case MyYear.ToString

                    Case "2006", "06"
                        MyModel = "E500"
                        MyBody = "4 DR SW"

                    Case "2004" To "2005", "04" To "05"
                        MyModel = "E500"
                        MyBody = "4 DR SEDAN"

                    Case Else
                        MyModel = "E500"
                        MyBody = "4 DR"
                End Select

            Case "UH87"
                MyModel = "E350"
                MyBody = "4 DR SW"

            ' VF78 and VG78 differ only in the second character and return identical model and
            ' body values.
            Case "VF78"
                MyModel = "MAYBACH"
                MyBody = "4 DR SEDAN"

            Case "VG78"
                MyModel = "MAYBACH"
                MyBody = "4 DR SEDAN"

            Case "WK54"
                MyModel = "SLK280"
                MyBody = "2 DR COUPE"

            Case "WK56"
                MyModel = "SLK350"
                MyBody = "2 DR COUPE"

            Case "WK73"
                MyModel = "SLK55 AMG"
                MyBody = "2 DR COUPE"

            ' YR46 and YR71 both return G55 AMG with the same body, so either key gives the same
            ' answer.
            Case "YR46"
                MyModel = "G55 AMG"
                MyBody = "4 DR MPV"


            Case "YR49"
                MyModel = "G500"
                MyBody = "4 DR MPV"


            Case "YR71"
                MyModel = "G55 AMG"
                MyBody = "4 DR MPV"


            ' Reached by any four-character key not listed above, including keys made of spaces or
            ' symbols. The two flags carry the failure to the caller, and the string outputs are
            ' overwritten too, so no stale model or body from the caller's variables survives.
            Case Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
                BodyIsOK = False
                ' MyBody is emptied rather than left as passed in, so a caller that reuses its
                ' variables across several lookups sees no body from an earlier successful one.
                MyBody = ""
        End Select
    End Sub


End Module
