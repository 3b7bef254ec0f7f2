' Maps single characters of a vehicle identification code to model and body text for two makes,
' and returns the results through ByRef parameters. The ModelIsOk and BodyIsOK flags mark input
' that matched no case. Option Compare Text makes every string Select Case here case-insensitive,
' including the year ranges, so a lowercase "j" matches "J". Each routine sets both flags to True
' first and clears a flag only in a Case Else branch.
Option Compare Text

Imports System.Data.SqlClient
Imports TowAdmin.TowAdminGlobal

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' The model comes only from POS4 and the body only from POS6. The two lookups are independent,
    ''' so an unknown model can still produce a valid body.
    ''' </summary>
    Private Sub GetDAEW_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

        ' Both flags start True so that callers see False only when a lookup below falls through.
        ModelIsOk = True
        BodyIsOK = True

        ' *******************
        ' *** Get MODEL ***
        ' *******************
        Select Case POS4.ToString
            Case "J" : MyModel = "NUBIRA"
            Case "T" : MyModel = "LANOS"
            Case "V" : MyModel = "LEGANZA"
            Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
        End Select

        ' *****************
        ' *** Get BODY ***
        ' *****************
        Select Case POS6.ToString
            Case "2" : MyBody = "2 DR HATCH" 'HATCHBACK (Lanos)
            Case "5" : MyBody = "4 DR SEDAN" 'SEDAN 1.5L (Nubira)
            Case "8" : MyBody = "4 DR SW" 'STATION WAGON (Nubira)
            Case "6" : MyBody = "4 DR SEDAN" 'SEDAN (Nubira,Leganza)
            ' When no body matches, MyBody is set to an empty string, while an unmatched model
            ' gets "UNKNOWN".
            Case Else : BodyIsOK = False : MyBody = ""
        End Select

    End Sub

    ''' <summary>
    ''' The model key joins POS3, POS5 and POS6 into one string. For example, '3', 'A' and '4' give
    ''' "3A4".
    ''' </summary>
    Private Sub GetDODG_Primary(ByVal WMI As String, ByVal POS3 As Char, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

        ModelIsOk = True
        BodyIsOK = True

        ' *******************
        ' *** Get MODEL ***
        ' *******************
        Select Case (POS3 & POS5 & POS6).ToString
            ' The Charger keys accept only the year 2006, written as four or two digits. Any other
            ' year marks the model unknown.
            Case "3A4" : Select Case MyYear.ToString
                    Case "2006", "06" : MyModel = "CHARGER"
                    Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
                End Select
            Case "3A5" : Select Case MyYear.ToString
                    Case "2006", "06" : MyModel = "CHARGER R/T"
                    Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
                End Select
            Case "3AX" : Select Case MyYear.ToString
                    Case "2006", "06" : MyModel = "CHARGER SRT-8"
                    Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
                End Select
            Case "3D4" : MyModel = "INTREPID SE"
            Case "3D5" : MyModel = "INTREPID ES/SXT"
            Case "3D7" : MyModel = "INTREPID R/T"
            Case "3G4" : MyModel = "STRATUS SE"
            Case "3G5" : MyModel = "STRATUS R/T"
            Case "3L3" : MyModel = "STRATUS SE"
            Case "3L4" : Select Case MyYear.ToString
                    ' These ranges compare strings, not numbers. For example, MyYear "2005" falls
                    ' between "2003" and "2020" and gives STRATUS SE/SXT. "1999" matches neither
                    ' range, so it gives plain STRATUS and ModelIsOk stays True.
                    Case "2001" To "2002", "01" To "02" : MyModel = "STRATUS SE PLUS"
                    Case "2003" To "2020", "03" To "20" : MyModel = "STRATUS SE/SXT"
                    Case Else : MyModel = "STRATUS"
                End Select
            Case "3L5" : MyModel = "STRATUS ES"
            Case "3L7" : MyModel = "STRATUS R/T"
            Case "3R6" : Select Case MyYear.ToString
                    ' Only 2003 gives the SRT-10 name. Other years give VIPER and still count as a
                    ' known model.
                    Case "2003", "03" : MyModel = "VIPER SRT-10"
                    Case Else : MyModel = "VIPER"
                End Select
            Case "3S1" : MyModel = "NEON"
            Case "3S2" : MyModel = "NEON"
            Case "3S4" : MyModel = "NEON"
            Case "3S5" : MyModel = "NEON"
            Case "3S6" : MyModel = "NEON"
            Case "3S7" : MyModel = "NEON"
            Case "3Z6" : MyModel = "VIPER SRT-10"
            Case Else : ModelIsOk = False : MyModel = "UNKNOWN"
        End Select

        ' *****************
        ' *** Get BODY ***
        ' *****************
        If ModelIsOk = True Then
            ' The body is decoded from POS7 only after a model matched. Otherwise MyBody keeps the
            ' value the caller passed in, and BodyIsOK stays True.
            Select Case POS7.ToString
                Case "2" : MyBody = "2 DR HARDTOP"
                Case "3" : MyBody = "4 DR SEDAN"
                Case "5" : MyBody = "2 DR CONV"
                Case "6" : MyBody = "4 DR SEDAN"
                Case "8" : MyBody = "4 DR HATCH"
                Case "9" : MyBody = "COUPE"
                Case Else : BodyIsOK = False : MyBody = ""
            End Select
        End If

    End Sub

End Module
