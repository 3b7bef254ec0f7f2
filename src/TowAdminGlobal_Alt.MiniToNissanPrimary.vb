' Decodes characters taken from fixed positions of a vehicle identification string into model and
' body text for Mini, Mitsubishi and Nissan vehicles, returning every result through ByRef
' parameters. Each routine first sets ModelIsOk and BodyIsOK to True, then clears the flag for any
' lookup that finds no match, setting the model to UNKNOWN or the body to an empty string. The
' Mini routine and the Mitsubishi multipurpose routine set model and body together from one key.
' The other three decode model and body separately, so one can succeed while the other fails.
' Option Compare Text makes each Select Case string match ignore case, so lowercase input
' characters still match these uppercase keys.
Option Compare Text

Partial Module TowAdminGlobal_Alt


#Region "MINI"

    ''' <summary>
    ''' Joins the four characters into one key and sets model and body from it. For example, POS4 R,
    ''' POS5 E, POS6 3 and POS7 3 form "RE33", which gives COOPER S with a 2 DR HATCH body. MyMake
    ''' and MyYear are left as the caller passed them.
    ''' </summary>
    Private Sub GetMNNI_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True

        Select Case (POS4 & POS5 & POS6 & POS7).ToString

            Case "RC33" : MyModel = "COOPER" : MyBody = "2 DR HATCH"

            Case "RE33" : MyModel = "COOPER S" : MyBody = "2 DR HATCH"

            Case "RF33" : MyModel = "COOPER" : MyBody = "2 DR CONV"

            Case "RH33" : MyModel = "COOPER S" : MyBody = "2 DR CONV"

            ' Model and body come from the same key here, so a miss clears both flags at once.
            Case Else : ModelIsOk = False : MyModel = "UNKNOWN" : BodyIsOK = False : MyBody = ""


        End Select
    End Sub

#End Region

#Region "Mitsubishi"
    ''' <summary>
    ''' The model comes from positions 5 and 6 and the body from position 7 alone. Several keys
    ''' share a model name; for example, B4 and B5 both give GALANT LS. MyMake is never assigned
    ''' here, so it keeps whatever the caller set.
    ''' </summary>
    Private Sub GetMITS_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True

        Select Case (POS5 & POS6).ToString

            Case "A3" : MyModel = "GALANT DE"

            Case "A4" : MyModel = "GALANT"

            Case "A5" : MyModel = "GALANT LS"

            Case "B2" : MyModel = "GALANT DE"

            Case "B3" : MyModel = "GALANT ES"

            Case "B4" : MyModel = "GALANT LS"

            Case "B5" : MyModel = "GALANT LS"

            Case "B7" : MyModel = "GALANT GTS"

            Case "C3" : MyModel = "ECLIPSE RS"

            Case "C4" : MyModel = "ECLIPSE GS"

            Case "C5" : MyModel = "ECLIPSE GT"

            Case "C7" : MyModel = "ECLIPSE GTS"

            Case "C8" : MyModel = "ECLIPSE GT"

            Case "D2" : MyModel = "LANCER"

            Case "D6" : MyModel = "LANCER"

            Case "E3" : MyModel = "ECLIPSE SPYDER GS"

            Case "E4" : MyModel = "ECLIPSE SPYDER GS"

            Case "E5" : MyModel = "ECLIPSE SPYDER GT"

            Case "E7" : MyModel = "ECLIPSE SPYDER GTS"

            Case "E8" : MyModel = "ECLIPSE SPYDER GT"

            Case "H3" : MyModel = "LANCER EVOLUTION RS"

            Case "H7" : MyModel = "LANCER EVOLUTION VIII"

            Case "H8" : MyModel = "LANCER EVOLUTION"

            Case "J1" : MyModel = "LANCER"

            Case "J2" : MyModel = "LANCER ES"

            Case "J3" : MyModel = "LANCER LS"

            Case "J4" : MyModel = "LANCER"

            Case "J6" : MyModel = "LANCER RALLIART"

            Case "J8" : MyModel = "LANCER OZ-RALLY"

            Case "K2" : MyModel = "ECLIPSE GS"

            Case "K3" : MyModel = "ECLIPSE GT"

            Case "P5" : MyModel = "DIAMANTE ES"

            Case "P6" : MyModel = "DIAMANTE LS"

            Case "P8" : MyModel = "DIAMANTE VR-X"

            Case "Y1" : MyModel = "MIRAGE DE"

            Case "Y2" : MyModel = "MIRAGE ES"

            Case "Y3" : MyModel = "MIRAGE LS"


            ' The model miss does not return early. The body select below still runs, so BodyIsOK
            ' can stay True even when ModelIsOk is False.
            Case Else : ModelIsOk = False : MyModel = "UNKNOWN"

        End Select


        ' Only the digits 1 and 4 to 7 are known body codes; any other character clears BodyIsOK.
        Select Case POS7.ToString

            Case "1" : MyBody = "2 DR SEDAN"

            Case "4" : MyBody = "3 DR HATCH"

            Case "5" : MyBody = "2 DR CONV"

            Case "6" : MyBody = "4 DR SEDAN"

            Case "7" : MyBody = "4 DR HARDTOP"

            Case Else : BodyIsOK = False : MyBody = ""
        End Select
    End Sub

    ''' <summary>
    ''' Sets MyMake itself and reads MyYear as an input, so the caller must fill in the year before
    ''' calling. A miss on the two-character key clears both flags, because every matched case sets
    ''' model and body together.
    ''' </summary>
    Private Sub GetMITS_MPV_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True
        MyMake = "MITS"

        Select Case (POS5 & POS6).ToString

            Case "C2" : MyModel = "RAIDER LS" : MyBody = "PICKUP"

            Case "C3" : MyModel = "RAIDER DURACROSS" : MyBody = "PICKUP"

            Case "C4" : MyModel = "RAIDER XLS" : MyBody = "PICKUP"

            Case "M2" : MyModel = "ENDEAVOR" : MyBody = "5 DR WAGON"

            Case "M3" : MyModel = "ENDEAVOR" : MyBody = "5 DR WAGON"

            Case "M4" : MyModel = "ENDEAVOR" : MyBody = "5 DR WAGON"

            Case "N2" : MyModel = "ENDEAVOR" : MyBody = "5 DR WAGON"

            Case "N3" : MyModel = "ENDEAVOR" : MyBody = "5 DR WAGON"

            Case "N4" : MyModel = "ENDEAVOR" : MyBody = "5 DR WAGON"

            Case "S2" : MyModel = "MONTERO SPORT" : MyBody = "5 DR WAGON"

            Case "S3" : MyModel = "MONTERO SPORT" : MyBody = "5 DR WAGON"

            Case "S4" : MyModel = "MONTERO SPORT" : MyBody = "5 DR WAGON"

            ' Keys T2 to T4 are shared by two models, so the year breaks the tie. "2006" or "06"
            ' gives RAIDER with a PICKUP body. Any other year text, such as "2005" or "6", falls
            ' to MONTERO SPORT with a 5 DR WAGON body.
            Case "T2" : Select Case MyYear.ToString

                    Case "2006", "06" : MyModel = "RAIDER" : MyBody = "PICKUP"

                    Case Else : MyModel = "MONTERO SPORT" : MyBody = "5 DR WAGON"

                End Select

            Case "T3" : Select Case MyYear.ToString

                    Case "2006", "06" : MyModel = "RAIDER" : MyBody = "PICKUP"

                    Case Else : MyModel = "MONTERO SPORT" : MyBody = "5 DR WAGON"

                End Select

            Case "T4" : Select Case MyYear.ToString

                    Case "2006", "06" : MyModel = "RAIDER" : MyBody = "PICKUP"

                    Case Else : MyModel = "MONTERO SPORT" : MyBody = "5 DR WAGON"

                End Select

            Case "W3" : MyModel = "MONTERO XLS" : MyBody = "5 DR WAGON"

            Case "W5" : MyModel = "MONTERO LIMITED" : MyBody = "5 DR WAGON"

            Case "X3" : MyModel = "OUTLANDER LS" : MyBody = "5 DR WAGON"

            Case "X4" : MyModel = "OUTLANDER" : MyBody = "5 DR WAGON"

            Case "X8" : MyModel = "OUTLANDER LIMITED" : MyBody = "5 DR WAGON"

            Case "Z3" : MyModel = "OUTLANDER LS" : MyBody = "5 DR WAGON"

            Case "Z4" : MyModel = "OUTLANDER XLS" : MyBody = "5 DR WAGON"

            Case "Z8" : MyModel = "OUTLANDER LIMITED" : MyBody = "5 DR WAGON"

            ' Leaves the model as UNKNOWN and the body empty, with both flags False.
            Case Else : ModelIsOk = False : MyModel = "UNKNOWN" : BodyIsOK = False : MyBody = "" : Exit Sub

        End Select
    End Sub
#End Region

#Region "NISSAN"
    ''' <summary>
    ''' Follows the same pattern as the Mitsubishi passenger routine. The model comes from positions
    ''' 5 and 6 and the body from position 7, and each is checked on its own. MyMake is not assigned
    ''' here.
    ''' </summary>
    Private Sub GetNISS_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True

        Select Case (POS5 & POS6).ToString


            Case "A3" : MyModel = "MAXIMA"

            Case "A4" : MyModel = "MAXIMA"

            Case "B5" : MyModel = "SENTRA"

            Case "E0" : MyModel = "ALTRA EV"

            Case "L0" : MyModel = "ALTIMA"

            Case "L1" : MyModel = "ALTIMA"

            Case "Z3" : MyModel = "350Z"

            Case Else : ModelIsOk = False : MyModel = "UNKNOWN"

        End Select

        ' This select runs even after a model miss. Codes 5, 7, 8 and 9 all give 4 DR WAGON.
        Select Case POS7.ToString


            Case "1" : MyBody = "4 DR SEDAN"

            Case "4" : MyBody = "2 DR COUPE"

            Case "5" : MyBody = "4 DR WAGON"

            Case "6" : MyBody = "2 DR CONV"

            Case "7" : MyBody = "4 DR WAGON"

            Case "8" : MyBody = "4 DR WAGON"

            Case "9" : MyBody = "4 DR WAGON"

            Case Else : BodyIsOK = False : MyBody = ""
        End Select
    End Sub

    ''' <summary>
    ''' Sets MyMake to NISS and decodes the model and body separately. Some model results name two
    ''' models joined by a slash, such as FRONTIER / XTERRA, because one key covers both.
    ''' </summary>
    Private Sub GetNISS_MPV_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)
        ModelIsOk = True
        BodyIsOK = True
        MyMake = "NISS"

        Select Case (POS5 & POS6).ToString

            Case "A0" : MyModel = "PATHFINDER / ARMADA"

            Case "D0" : MyModel = "FRONTIER"

            Case "D2" : MyModel = "FRONTIER / XTERRA"

            Case "N0" : MyModel = "XTERRA"

            Case "N1" : MyModel = "QUEST"

            Case "R0" : MyModel = "PATHFINDER"

            Case "R1" : MyModel = "PATHFINDER"

            Case "V2" : MyModel = "QUEST"

            Case "Z0" : MyModel = "MURANO"

            Case "Z3" : MyModel = "350Z"

            Case Else : ModelIsOk = False : MyModel = "UNKNOWN"

        End Select
        ' Only codes 6 to 9 are known. For example, 6 and 7 both give PICKUP, while 9 gives the
        ' bare 4 DR with no body style.
        Select Case POS7.ToString

            Case "6" : MyBody = "PICKUP"

            Case "7" : MyBody = "PICKUP"

            Case "8" : MyBody = "4 DR WAGON"

            Case "9" : MyBody = "4 DR"


            Case Else : BodyIsOK = False : MyBody = ""
        End Select
    End Sub
#End Region
End Module
