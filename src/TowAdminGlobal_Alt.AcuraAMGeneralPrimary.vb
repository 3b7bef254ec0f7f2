' Decodes characters four to eight of a vehicle identifier into a model name and body style for
' two makes, returning the results through ByRef arguments. Each decoder sets both OK flags to
' True, then clears them only when no code matches, and in that case sets the model to "UNKNOWN"
' and the body to an empty string. The first decoder tries a three-character code and then a
' five-character code; the second looks at positions six and seven only. Option Compare Text makes
' every Select Case string match here case-insensitive, so "da1" decodes like "DA1". Both subs are
' Private, so only code inside this module can call them.
Option Compare Text
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Telerik.WinControls

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Fills MyModel, MyBody, ModelIsOk and BodyIsOK from POS4 to POS8 alone. WMI, MyMake and
    ''' MyYear are never read or assigned here, so MyMake and MyYear keep whatever values the caller
    ''' passed in.
    ''' </summary>
    Private Sub GetACUR_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char,
                                ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

        ' Both flags start True and are cleared only in the innermost Case Else, so a match on
        ' either the three-character or the five-character code counts as success.
        ModelIsOk = True
        BodyIsOK = True

        ' The three-character code is tried first. For example, POS4 "D", POS5 "A" and POS6 "1"
        ' give "DA1", which is INTEGRA 5 DR HATCH. A match here wins over any five-character code
        ' that begins with the same three characters, so NA1 itself tells the NA126 convertible
        ' from the coupe.
        Select Case (POS4 + POS5 + POS6).ToString
            Case "DA1" 'INTEGRA 5 DR HATCH
                MyModel = "INTEGRA" : MyBody = "5 DR HATCH"
            Case "DA3" 'INTEGRA 3 DR HATCH  
                MyModel = "INTEGRA" : MyBody = "3 DR HATCH"
            Case "DA9" 'INTEGRA 3 DR HATCH
                MyModel = "INTEGRA" : MyBody = "3 DR HATCH"
            Case "DB1" 'INTEGRA 4 DR SEDAN
                MyModel = "INTEGRA" : MyBody = "4 DR SEDAN"
            Case "KA2" 'LEGEND 4 DR SEDAN
                MyModel = "LEGEND" : MyBody = "4 DR SEDAN"
            Case "KA3" 'LEGEND 2 DR CPE
                MyModel = "LEGEND" : MyBody = "2 DR CPE"
            Case "KA4" 'LEGEND 4 DR SEDAN
                MyModel = "LEGEND" : MyBody = "4 DR SEDAN"
            Case "KA7" 'LEGEND 4 DR SEDAN
                MyModel = "LEGEND" : MyBody = "4 DR SEDAN"
            Case "KA8" 'LEGEND 2 DR CPE
                MyModel = "LEGEND" : MyBody = "2 DR CPE"
            Case "NA1"
                ' Only the fourth and fifth characters "26" give a convertible here. NA123, or any
                ' other code that begins with NA1, gets "2 DR CPE".
                MyModel = "NSX" : MyBody = If((POS4 + POS5 + POS6 + POS7 + POS8).ToString = "NA126", "2 DR CONV", "2 DR CPE")

            Case Else
                ' This lookup runs only when the first three characters are none of the ten codes
                ' above. For example, "DC530" has no match for "DC5", so it lands here and gives
                ' RSX TYPE-S, 2 DR HATCH. When several Case labels are equal, only the first of
                ' them is ever taken.
                Select Case (POS4 + POS5 + POS6 + POS7 + POS8).ToString
                    Case "NA212" 'Nsx type-s 2dr cpe
                        MyModel = "NSX TYPE-S" : MyBody = "2 DR CPE"
                    Case "NA213" 'Nsx          2dr cpe
                        MyModel = "NSX" : MyBody = "2 DR CPE"
                    Case "NA216" 'Nsx  2dr conv
                        MyModel = "NSX" : MyBody = "2 DR CONV"
                    Case "NA216" 'Nsx-t 2dr conv
                        MyModel = "NSX-T" : MyBody = "2 DR CONV"
                    Case "YA416" '3.2cl STD type-s 2dr cpe
                        MyModel = "3.2 CL TYPE-S" : MyBody = "2 DR CPE"
                    Case "YA417" '3.2cl STD type-s 2dr cpe
                        MyModel = "3.2 CL TYPE-S" : MyBody = "2 DR CPE"
                    Case "NA123"
                        MyModel = "NSX" : MyBody = "2 DR CPE"
                    Case "NA126" ' Nsx  2dr conv
                        MyModel = "NSX" : MyBody = "2 DR CONV"
                    Case "NA126" 'Nsx-t 2dr conv
                        MyModel = "NSX-T" : MyBody = "2 DR CONV"
                    Case "YA424" '3.2cl STD P 2dr cpe
                        MyModel = "3.2 CL PREM" : MyBody = "2 DR CPE"
                    Case "YA425" '3.2cl STD P 2dr cpe
                        MyModel = "3.2 CL PREM" : MyBody = "2 DR CPE"
                    Case "YA426" '3.2cl STD s 2dr cpe
                        MyModel = "3.2 CL SPORT" : MyBody = "2 DR CPE"
                    Case "YA426"
                        MyModel = "3.2 CL TYPE-S" : MyBody = "2 DR CPE"
                    Case "YA427"
                        MyModel = "3.2 CL SPORT" : MyBody = "2 DR CPE"
                    Case "YA427"
                        MyModel = "3.2 CL TYPE-S" : MyBody = "2 DR CPE"
                    Case "DC231" 'honda
                        MyModel = "TYPE-R" : MyBody = "2 DR HATCH"
                    Case "DC238"
                        MyModel = "GS-R" : MyBody = "2 DR HATCH"
                    Case "DC239"
                        MyModel = "GS-R" : MyBody = "2 DR HATCH"

                    Case "DC435"
                        MyModel = "LS" : MyBody = "2 DR HATCH"
                    Case "DC436"
                        MyModel = "GS" : MyBody = "2 DR HATCH"

                    Case "DC530"
                        MyModel = "RSX TYPE-S" : MyBody = "2 DR HATCH"
                    Case "DC538"
                        MyModel = "RSX" : MyBody = "2 DR HATCH"

                    Case "DC445"
                        MyModel = "LS" : MyBody = "2 DR HATCH"
                    Case "DC446"
                        MyModel = "GS" : MyBody = "2 DR HATCH"

                    Case "DC548"
                        MyModel = "RSX" : MyBody = "2 DR HATCH"

                    ' Both TSX groups, CL95x and CL96x, give the same model and body. Only the
                    ' fifth character differs between the codes within each group.
                    Case "CL958" 'TSX
                        MyModel = "TSX" : MyBody = "4 DR SEDAN"
                    Case "CL959" 'TSX
                        MyModel = "TSX" : MyBody = "4 DR SEDAN"

                    Case "DB755"
                        MyModel = "LS" : MyBody = "4 DR SEDAN"
                    Case "DB756"
                        MyModel = "GS" : MyBody = "4 DR SEDAN"

                    Case "DB858"
                        MyModel = "GS-R" : MyBody = "4 DR SEDAN"
                    Case "DB859"
                        MyModel = "GS-R" : MyBody = "4 DR SEDAN"

                    Case "UA655"
                        MyModel = "TL" : MyBody = "4 DR SEDAN"
                    Case "UA656"
                        MyModel = "TL" : MyBody = "4 DR SEDAN"

                    Case "CL968"
                        MyModel = "TSX" : MyBody = "4 DR SEDAN"
                    Case "CL969"
                        MyModel = "TSX" : MyBody = "4 DR SEDAN"

                    Case "DB765"
                        MyModel = "LS" : MyBody = "4 DR SEDAN"
                    Case "DB766"
                        MyModel = "GS" : MyBody = "4 DR SEDAN"

                    Case "KA965"
                        MyModel = "3.5RL" : MyBody = "4 DR SEDAN"
                    Case "KA966"
                        MyModel = "3.5RL" : MyBody = "4 DR SEDAN"

                    Case "KB162"
                        MyModel = "RL" : MyBody = "4 DR SEDAN"
                    Case "KB163"
                        MyModel = "RL" : MyBody = "4 DR SEDAN"
                    Case "KB165"
                        MyModel = "RL" : MyBody = "4 DR SEDAN"

                    Case "UA566"
                        MyModel = "3.2TL" : MyBody = "4 DR SEDAN"
                    Case "UA567"
                        MyModel = "3.2TL" : MyBody = "4 DR SEDAN"

                    Case "UA568"
                        MyModel = "3.2TL TYPE-S" : MyBody = "4 DR SEDAN"
                    Case "UA569"
                        MyModel = "3.2TL TYPE-S" : MyBody = "4 DR SEDAN"

                    Case "UA662"
                        MyModel = "TL" : MyBody = "4 DR SEDAN"

                    'mdx
                    Case "YD182" 'MDX
                        MyModel = "MDX STD" : MyBody = "5 DR SUV"
                    Case "YD184" 'MDX
                        MyModel = "MDX STD" : MyBody = "5 DR SUV"

                    Case "YD186" 'MDX
                        MyModel = "MDX TOURING" : MyBody = "5 DR SUV"
                    Case "YD186" 'MDX
                        MyModel = "MDX PREM" : MyBody = "5 DR SUV"

                    Case "YD187" 'MDX
                        MyModel = "MDX TOURING" : MyBody = "5 DR SUV"

                    Case "YD188" 'MDX
                        MyModel = "MDX TOURING" : MyBody = "5 DR SUV"
                    Case "YD188" 'MDX
                        MyModel = "MDX PREM" : MyBody = "5 DR SUV"

                    Case "YD189" 'MDX
                        MyModel = "MDX TOURING" : MyBody = "5 DR SUV"
                    ' Reached when neither lookup matches, for example "ZZ999". Both outputs are
                    ' overwritten in this case, so callers must read the flags rather than test
                    ' MyModel for Nothing.
                    Case Else
                        ModelIsOk = False
                        BodyIsOK = False
                        MyModel = "UNKNOWN" : MyBody = ""
                End Select
        End Select


    End Sub
    ''' <summary>
    ''' Decodes the second make from POS6 and POS7 only. WMI, POS4, POS5, POS8, MyMake and MyYear
    ''' play no part, so two identifiers that share their sixth and seventh characters always give
    ''' the same result.
    ''' </summary>
    Private Sub GetAMGN_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char,
                                ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

        ModelIsOk = True
        BodyIsOK = True

        ' The two characters are joined into a two-digit code. For example, POS6 "8" and POS7 "4"
        ' give "84", which decodes to 1 1/4 TON with body SW. Every label here is distinct, so the
        ' order of the cases does not change any result.
        Select Case (POS6 + POS7).ToString
            Case "83"
                MyModel = "1 1/4 TON" : MyBody = "4 DR"
            Case "84"
                MyModel = "1 1/4 TON" : MyBody = "SW"
            Case "89"
                MyModel = "1 1/4 TON" : MyBody = "2 DR"
            Case "90"
                ' A matched code with an empty body still leaves BodyIsOK True. An empty MyBody
                ' therefore does not tell a caller that decoding failed; only the flags do.
                MyModel = "1 1/4 TON" : MyBody = ""
            Case "91"
                MyModel = "1 1/4 TON" : MyBody = ""
            Case "55"
                ' All four codes from "55" to "58" give the same K SERIES model with an empty
                ' body, and both flags stay True.
                MyModel = "K SERIES" : MyBody = ""
            Case "56"
                MyModel = "K SERIES" : MyBody = ""
            Case "57"
                MyModel = "K SERIES" : MyBody = ""
            Case "58"
                MyModel = "K SERIES" : MyBody = ""

            ' Any other pair of characters, such as "00", clears both flags and sets the model to
            ' "UNKNOWN" and the body to an empty string, the same way as in the first decoder.
            Case Else
                ModelIsOk = False
                BodyIsOK = False
                MyModel = "UNKNOWN" : MyBody = ""

        End Select


    End Sub


    ''' <summary>
    ''' Has an empty body, so calling it reads and changes no state.
    ''' </summary>
    Private Sub SPACE_ONE()

    End Sub

End Module
