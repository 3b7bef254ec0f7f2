' Turns single characters of a vehicle identifier into make, model and body text for two makes,
' returning the results and two success flags through ByRef parameters. The Dodge routine picks
' the model from position 5 alone, or from positions 5 and 6 joined into a two-character key, and
' reads the caller's year for a few keys. It then picks the body from position 7, but only when
' the model was recognized. The Ferrari routine picks the model from positions 6 and 7 and never
' decodes a body. Option Compare Text makes every Select Case match case-insensitive.
Option Compare Text

Partial Module TowAdminGlobal_Alt




    ''' <summary>
    ''' Every branch of the model table assigns MyModel, so it is always overwritten. MyMake is
    ''' always set to the same fixed code. MyBody is written only when the model is recognized.
    ''' </summary>
    Private Sub GetDODG_MPV_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char,
                                    ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String,
                                    ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean,
                                    ByRef BodyIsOK As Boolean)

        'ASSUMES MYEAR HAS BEEN FILLED IN FROM OTHER ROUTINES
        'MODELS SEEM TO HAVE MULTIPLE VALUES FOR TRUCKS BETWEEN MODEL YEARS, RATHER THAN
        'DISCRETE VALUES

        ModelIsOk = True
        ' Both flags start true, and only a Case Else branch clears them. Any match therefore
        ' leaves them set.
        BodyIsOK = True

        MyMake = "DODG"

        'MODEL TABLE
        Select Case POS5.ToString
            ' "P" or "T" in position 5 decides the model without looking at position 6. The body
            ' block later maps these same letters to MINIVAN, whatever position 7 holds.
            Case "P" : MyModel = "GRAND CARAVAN"
            Case "T" : MyModel = "GRAND CARAVAN"
            Case Else

                ' The two Chars join into one key. For example, POS5 "r" and POS6 "3" give "r3",
                ' which still matches "R3" because of Option Compare Text.
                Select Case (POS5 & POS6).ToString
                    Case "A1" : MyModel = "RAM 1500"
                    Case "A2" : MyModel = "RAM 2500"
                    Case "A3" : MyModel = "RAM 3500"
                    Case "A4" : MyModel = "RAM 3500"
                    Case "B1" : MyModel = "RAM 1500"
                    Case "B2" : MyModel = "RAM 2500"
                    Case "B3"

                        ' These ranges compare strings, not numbers. "2010" is above "2003" and
                        ' "03" but falls between "2004" and "2020", so it gives DURANGO. A year
                        ' outside all four ranges gives the generic "RAM".
                        Select Case MyYear.ToString
                            Case "2001" To "2003" : MyModel = "RAM 3500"
                            Case "01" To "03" : MyModel = "RAM 3500"
                            Case "2004" To "2020" : MyModel = "DURANGO"
                            Case "04" To "20" : MyModel = "DURANGO"
                            Case Else : MyModel = "RAM"
                        End Select

                    Case "B4" : MyModel = "DURANGO"
                    Case "B5" : MyModel = "DURANGO LIMITED"
                    Case "C1" : MyModel = "RAM 1500"
                    Case "C2" : MyModel = "RAM 2500"
                    Case "C3" : MyModel = "3500"
                    Case "B5" : MyModel = "DURANGO"
                    Case "D3" : MyModel = "DURANGO"
                    Case "D4" : MyModel = "DURANGO SLT"
                    Case "D5" : MyModel = "DURANGO LIMITED"
                    Case "E2" : MyModel = "DAKOTA"
                    Case "E4" : MyModel = "DAKOTA"
                    Case "E5" : MyModel = "DAKOTA"
                    Case "F1" : MyModel = "RAM 1500"
                    Case "F2" : MyModel = "RAM 2500"
                    Case "F3" : MyModel = "RAM 3500"
                    Case "G1" : MyModel = "DAKOTA"
                    Case "G2" : MyModel = "DAKOTA"
                    Case "G3" : MyModel = "DAKOTA"
                    Case "G4" : MyModel = "DAKOTA"
                    Case "G7" : MyModel = "DAKOTA"
                    Case "L1" : MyModel = "DAKOTA"
                    Case "L2" : MyModel = "DAKOTA"
                    Case "L3" : MyModel = "DAKOTA"
                    Case "L4" : MyModel = "DAKOTA"
                    Case "L7" : MyModel = "DAKOTA"

                    Case "R2"

                        ' Both four-digit and two-digit years are listed. For example, "06" gives
                        ' RAM 2500, while "2003" matches neither list and gives "RAM".
                        Select Case MyYear.ToString
                            Case "2001", "01" : MyModel = "DURANGO"
                            Case "2005", "2006", "05", "06" : MyModel = "RAM 2500"
                            Case Else : MyModel = "RAM"
                        End Select


                    Case "R3"

                        ' Only keys B3, R2 to R4 and S2 to S4 read MyYear, so the year must
                        ' already be filled in whenever position 5 is B, R or S.
                        Select Case MyYear.ToString
                            Case "2002", "2003", "02", "03" : MyModel = "DURANGO"
                            Case "2005", "2006", "05", "06" : MyModel = "RAM 3500"
                            Case Else : MyModel = "RAM"
                        End Select


                    Case "R4"

                        Select Case MyYear.ToString
                            Case "2002", "2003", "02", "03" : MyModel = "DURANGO"
                            Case "2005", "2006", "05", "06" : MyModel = "RAM 3500W"
                            Case Else : MyModel = "RAM"
                        End Select

                    Case "R5" : MyModel = "DURANGO"
                    Case "R7" : MyModel = "DURANGO"
                    Case "S2"
                        Select Case MyYear.ToString
                            Case "2001", "01" : MyModel = "DURANGO"
                            Case "2005", "2006", "05", "06" : MyModel = "RAM 2500"
                            Case Else : MyModel = "RAM"
                        End Select

                    Case "S3"

                        Select Case MyYear.ToString
                            Case "2002", "2003", "02", "03" : MyModel = "DURANGO"
                            Case "2005", "2006", "05", "06" : MyModel = "RAM 3500"
                            Case Else : MyModel = "RAM"
                        End Select

                    Case "S4"

                        Select Case MyYear.ToString
                            Case "2002", "2003", "02", "03" : MyModel = "DURANGO"
                            Case "2005", "2006", "05", "06" : MyModel = "RAM 3500W"
                            Case Else : MyModel = "RAM"
                        End Select

                    Case "S5" : MyModel = "DURANGO"
                    Case "S7" : MyModel = "DURANGO"
                    Case "U1" : MyModel = "RAM 1500"
                    Case "U2" : MyModel = "RAM 2500"
                    Case "U3" : MyModel = "RAM 3500"
                    Case "U4" : MyModel = "RAM 3500"
                    Case "V4" : MyModel = "MAGNUM SXT"
                    Case "V5" : MyModel = "MAGNUM R/T"
                    Case "V7" : MyModel = "MAGNUM SRT-8"
                    Case "W2" : MyModel = "DAKOTA"
                    Case "W4" : MyModel = "DAKOTA"
                    Case "W5" : MyModel = "DAKOTA"
                    Case "Z4" : MyModel = "MAGNUM SXT"
                    Case "Z5" : MyModel = "MAGNUM R/T"
                    ' An unmatched key sets MyModel to "UNKNOWN" and clears ModelIsOk, which skips
                    ' the whole body block below.
                    Case Else : ModelIsOk = False : MyModel = "UNKNOWN"

                End Select


        End Select

        'BODY DESIGNATION
        If ModelIsOk = True Then

            ' When the model is unknown this block never runs. MyBody then keeps whatever the
            ' caller passed in, and BodyIsOK stays True from the start of the routine.
            Select Case POS5.ToString
                Case "P", "T" : MyBody = "MINIVAN"
                Case Else

                    ' Position 7 alone picks the body, and both "3" and "A" give QUAD CAB. Any
                    ' unlisted character empties MyBody and clears BodyIsOK.
                    Select Case POS7.ToString
                        Case "1" : MyBody = "VAN"
                        Case "2" : MyBody = "2 DR CLUB CAB"
                        Case "3" : MyBody = "QUAD CAB"
                        Case "4" : MyBody = "MINIVAN"
                        Case "5" : MyBody = "WAGON"
                        Case "6" : MyBody = "CONV CAB"
                        Case "7" : MyBody = "2 DR"
                        Case "8" : MyBody = "4 DR/HATCH"
                        Case "9" : MyBody = "OPEN"
                        Case "A" : MyBody = "QUAD CAB"
                        Case "B" : MyBody = "HATCH"
                        Case Else : BodyIsOK = False : MyBody = ""
                    End Select

            End Select

        End If


    End Sub


    ''' <summary>
    ''' The model comes from positions 6 and 7, and MyMake is never assigned, so the caller's value
    ''' is passed back unchanged.
    ''' </summary>
    Private Sub GetFERR_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char,
                                ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String,
                                ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean,
                                ByRef BodyIsOK As Boolean)

        ModelIsOk = True
        BodyIsOK = True

        'ASSUMES MAKE HAS BEEN DEDUCED BY CALLING ROUTINE

        'MODEL
        'NOTE - POS 4 & 5 SEEM TO MATCH BODY STYLE - 3 SEEMS TO BE '3' = GT2 - VALUE = Y

        Select Case (POS6 & POS7).ToString
            ' For example, POS6 "5" and POS7 "1" form "51", which gives 360 MODENA. Each key
            ' appears once, so the order of the cases does not matter.
            Case "44" : MyModel = "456 MGT"
            Case "49" : MyModel = "550 MARANELLO"
            Case "50" : MyModel = "456 MGTA"
            Case "51" : MyModel = "360 MODENA"
            Case "52" : MyModel = "550 BARCHETTA"
            Case "53" : MyModel = "360 SPIDER"
            Case "55" : MyModel = "575 M MARANELLO"
            Case "56" : MyModel = "ENZO FERRARI"
            Case "54" : MyModel = "612 SCAGLIETTI"
            Case "57" : MyModel = "CHALLENGE STRADALE"
            Case "58" : MyModel = "F430 COUPE"
            Case "59" : MyModel = "F430 SPIDER"
            Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
        End Select

        'BODY DESIGNATION
        BodyIsOK = False
        ' BodyIsOK is overwritten to False on every path, so this routine always returns an empty
        ' body reported as undetermined, whatever the model.
        MyBody = ""

    End Sub


End Module
