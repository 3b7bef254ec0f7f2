' Decodes characters of a vehicle identification number into model and body text for Oldsmobile,
' Plymouth and Pontiac cars and multipurpose vehicles. Each of the five routines receives the
' manufacturer code, the single characters at positions four to eight and the model year text, and
' answers only through ByRef parameters: model, body, and two flags that start True and are
' cleared when a lookup finds no match. The Oldsmobile and Pontiac car routines key the model on
' positions four and five, while Plymouth and both multipurpose routines use five and six. A few
' Oldsmobile codes and one Pontiac code depend on MyYear, so it must be filled before the call.
' Option Compare Text makes every string comparison here case-insensitive text comparison,
' including the year ranges.
Option Compare Text

Imports AdminModule
Imports System.Data.SqlClient
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports Telerik.WinControls.Themes
Imports Telerik.WinControls.Enumerations
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Net.Mail

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Oldsmobile passenger cars. MyMake is never assigned here, so whatever the caller passed in
    ''' comes back unchanged. Codes GR, GS, NF, NK, NL, WH, WS and WX also depend on the year text,
    ''' and MyYear must not be Nothing for those, since ToString is called on it.
    ''' </summary>
    Private Sub GetOLDS_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

        Dim Cstr2, Yr2 As String

        ' Both flags are preset True, so only a failed model or body lookup below turns one of
        ' them off; the caller reads them after the call returns.
        ModelIsOk = True
        BodyIsOK = True

        'MODEL   ==========================================================
        Dim Cs = (POS4 & POS5).ToString

        ' Under Option Compare Text a lowercase pair such as "aj" matches these codes as well.
        If Cs = "AJ" Then
            MyModel = "CUTLASS CIERA"

        ElseIf Cs = "AL" Then
            MyModel = "CUTLASS CIERA"

        ElseIf Cs = "AM" Then
            MyModel = "CUTLASS CIERA"

        ElseIf Cs = "AS" Then
            MyModel = "CUTLASS CIERA"

        ElseIf Cs = "BP" Then
            MyModel = "CUSTOM CRUISER"

        ElseIf Cs = "CV" Then
            MyModel = "98 TOURING"

        ElseIf Cs = "CW" Then
            MyModel = "98 REGENCY"

        ElseIf Cs = "CX" Then
            MyModel = "98 REGENCY"

        ElseIf Cs = "EV" Then
            MyModel = "TORONADO"

        ElseIf Cs = "EZ" Then
            MyModel = "TORONADO"

        ElseIf Cs = "GK" Then
            MyModel = "CUTLASS SALON"

        ElseIf Cs = "GM" Then
            MyModel = "CUTLASS SUPREME"

        ElseIf Cs = "GR" Then
            'CUTLASS SUPREME or AURORA
            Cstr2 = MyYear.ToString()
            ' The year is compared as text, not as a number, and both four-digit and two-digit
            ' years are accepted. For example "1997" lies between "1995" and "2003" and gives
            ' AURORA, as does "97"; "2004" fails all three ranges because "2004" sorts after
            ' "2003", and "20" sorts after "03", so it gives CUTLASS SUPREME. An empty year also
            ' fails every range.
            If (Cstr2 >= "1995" And Cstr2 <= "2003") Or (Cstr2 >= "95" And Cstr2 <= "99") Or (Cstr2 >= "00" And Cstr2 <= "03") Then
                MyModel = "AURORA"
            Else
                MyModel = "CUTLASS SUPREME"
            End If

        ElseIf Cs = "GS" Then
            ' GS has no fallback model: a year outside 1995 to 2003, including an empty year,
            ' reports UNKNOWN with ModelIsOk cleared.
            Cstr2 = MyYear.ToString()
            If (Cstr2 >= "1995" And Cstr2 <= "2003") Or (Cstr2 >= "95" And Cstr2 <= "99") Or (Cstr2 >= "00" And Cstr2 <= "03") Then
                MyModel = "AURORA"
            Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
            End If

        ElseIf Cs = "HN" Then
            MyModel = "DELTA 88 ROYAL"

        ElseIf Cs = "HY" Then
            MyModel = "DELTA 88 ROYAL"

        ElseIf Cs = "JC" Then
            MyModel = "FIRENZA"

        ElseIf Cs = "JD" Then
            MyModel = "FIRENZA"

        ElseIf Cs = "NF" Then
            'ALERO GLS or CUTLASS CALAIS 
            '1999-2003 V6 - ALERO GLS
            Cstr2 = MyYear.ToString()
            ' Only the single two-digit value "99" is needed before 2000, because the range starts
            ' in 1999. "1998" therefore gives CUTLASS CALAIS.
            If (Cstr2 >= "1999" And Cstr2 <= "2003") Or (Cstr2 = "99") Or (Cstr2 >= "00" And Cstr2 <= "03") Then
                MyModel = "ALERO GLS"
            Else
                MyModel = "CUTLASS CALAIS"
            End If

        ElseIf Cs = "NK" Then
            'ALERO or CUTLASS CALAIS INT'L 
            '1999-2004 V6 - ALERO
            Cstr2 = MyYear.ToString()
            ' NK's range runs one year further than NF and NL: "2004" and "04" give ALERO, while
            ' "2005" fails both the four-digit and the two-digit test and gives CUTLASS CALAIS
            ' INT'L.
            If (Cstr2 >= "1999" And Cstr2 <= "2004") Or (Cstr2 = "99") Or (Cstr2 >= "00" And Cstr2 <= "04") Then
                MyModel = "ALERO"
            Else
                MyModel = "CUTLASS CALAIS INT'L"
            End If

        ElseIf Cs = "NL" Then
            'ALERO or CUTLASS CALAIS 
            '1999-2003 V6 - ALERO
            Cstr2 = MyYear.ToString()
            If (Cstr2 >= "1999" And Cstr2 <= "2003") Or (Cstr2 = "99") Or (Cstr2 >= "00" And Cstr2 <= "03") Then
                MyModel = "ALERO"
            Else
                MyModel = "CUTLASS CALAIS"
            End If

        ElseIf Cs = "NT" Then
            MyModel = "CALAIS SUPREME"

        ElseIf Cs = "WH" Then
            'CUTLASS SUPREME or INTRIGUE GX 
            '1998-2002 - INTRIGUE GX
            Cstr2 = MyYear.ToString()
            ' The ranges cover 1998 to 2002 in either form; "1997" or "97" falls through to
            ' CUTLASS SUPREME.
            If (Cstr2 >= "1998" And Cstr2 <= "2002") Or (Cstr2 >= "98" And Cstr2 <= "99") Or (Cstr2 >= "00" And Cstr2 <= "02") Then
                MyModel = "INTRIGUE GX"
            Else
                MyModel = "CUTLASS SUPREME"
            End If

        ElseIf Cs = "WR" Then
            MyModel = "CUTLASS SUPREME"

        ElseIf Cs = "WS" Then
            'CUTLASS SUPREME or INTRIGUE GL 
            '1998-2002 - INTRIGUE GL
            Cstr2 = MyYear.ToString()
            If (Cstr2 >= "1998" And Cstr2 <= "2002") Or (Cstr2 >= "98" And Cstr2 <= "99") Or (Cstr2 >= "00" And Cstr2 <= "02") Then
                MyModel = "INTRIGUE GL"
            Else
                MyModel = "CUTLASS SUPREME"
            End If

        ElseIf Cs = "WT" Then
            MyModel = "CUTLASS SUPREME"

        ElseIf Cs = "WX" Then
            'INTRIGUE GLS 
            '1998-2002 - INTRIGUE GLS
            Cstr2 = MyYear.ToString()
            ' Like GS, WX has no fallback model, so a year outside 1998 to 2002 reports UNKNOWN.
            If (Cstr2 >= "1998" And Cstr2 <= "2002") Or (Cstr2 >= "98" And Cstr2 <= "99") Or (Cstr2 >= "00" And Cstr2 <= "02") Then
                MyModel = "INTRIGUE GLS"
            Else
                ModelIsOk = False
                MyModel = "UNKNOWN"
            End If

        Else
            ' Any pair not listed above, including characters in unexpected case-insensitive
            ' combinations, reports UNKNOWN with ModelIsOk cleared; the body is still decoded
            ' afterwards.
            ModelIsOk = False
            MyModel = "UNKNOWN"

        End If

        '08-02-2017
        '             Saturn      Pontiac       Oldsmobile      Buick & 
        '6th digit	| SW2, SL2	| SW69 (wagon)  | SJ47 (wagon)  | SW69 (wagon)
        '             | SV2 (van)	| SV69 (van)    | SV47 (van)    | SV69 (van)
        '| SV6 (van)	| SL69 (sedan)	| SL47 (sedan)  | SL69 (sedan)

        'BODY   ==========================================================
        '  1=2 door coupe 
        '  2=2 door conv. 
        '  3=2 door sedan. 
        '  5=4 door sedan. 
        '  6=4 door wagon. 

        Dim Cs2 = POS6.ToString

        ' The body comes from position six. Both 5 and 6 produce "4 DR SEDAN". Every other
        ' character, including 2 and 3, clears BodyIsOK and empties the body.
        If Cs2 = "1" Then
            MyBody = "2 DR COUPE"

        ElseIf Cs2 = "5" Then
            MyBody = "4 DR SEDAN"

        ElseIf Cs2 = "6" Then
            MyBody = "4 DR SEDAN"

        Else
            BodyIsOK = False
            MyBody = ""

        End If

    End Sub

    ''' <summary>
    ''' Oldsmobile multipurpose vehicles. Unlike the car routine, this one sets MyMake to "OLDS".
    ''' Pairs starting with S or T give BRAVADA, and U0, V0 to V2 and X0 to X2 give SILHOUETTE. The
    ''' year is not consulted.
    ''' </summary>
    Private Sub GetOLDS_MPV_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

        '  1=BRAVADA
        '  2=SILHOUETTE

        ModelIsOk = True
        BodyIsOK = True
        MyMake = "OLDS"

        'MODEL   ==========================================================

        Dim Cs = (POS5 & POS6).ToString

        If Cs = "S1" Then
            MyModel = "BRAVADA"

        ElseIf Cs = "S6" Then
            MyModel = "BRAVADA"

        ElseIf Cs = "T1" Then
            MyModel = "BRAVADA"

        ElseIf Cs = "T6" Then
            MyModel = "BRAVADA"

        ElseIf Cs = "U0" Then
            MyModel = "SILHOUETTE"

        ElseIf Cs = "V0" Then
            MyModel = "SILHOUETTE"

        ElseIf Cs = "V1" Then
            MyModel = "SILHOUETTE"

        ElseIf Cs = "V2" Then
            MyModel = "SILHOUETTE"

        ElseIf Cs = "X0" Then
            MyModel = "SILHOUETTE"

        ElseIf Cs = "X1" Then
            MyModel = "SILHOUETTE"

        ElseIf Cs = "X2" Then
            MyModel = "SILHOUETTE"

        Else
            ModelIsOk = False
            MyModel = "UNKNOWN"

        End If

        ' Body is never decoded for these vehicles: whatever the model result, BodyIsOK ends False
        ' and the body text is emptied, overriding the True set at the start.
        BodyIsOK = False
        MyBody = ""

    End Sub

    ''' <summary>
    ''' Plymouth cars, keyed on positions five and six, with only two recognised codes. MyMake is
    ''' left as the caller passed it, and the year is not used.
    ''' </summary>
    Private Sub GetPLYM_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

        ModelIsOk = True
        BodyIsOK = True

        'MODEL   ==========================================================

        ' Cs = positions 5-6
        Dim Cs = (POS5 & POS6).ToString

        If Cs = "S4" Then
            MyModel = "NEON LX"

        ElseIf Cs = "W6" Then
            MyModel = "PROWLER"

        Else
            ModelIsOk = False
            MyModel = "UNKNOWN"

        End If

        'BODY   ==========================================================
        '  1=2 door coupe 
        '  2=2 door conv. 
        '  3=2 door sedan. 
        '  5=4 door sedan. 
        '  6=4 door wagon. 

        '6HH55R86Y665 

        '(BODY POSITION ONE)	C1	1=2 door coupe	
        '(BODY POSITION ONE)	C1	2=2 door conv.	

        Dim Cs2 = POS7.ToString

        ' The body here is read from position seven, not six: 5 gives "2 DR CONV" and 6 gives "4
        ' DR SEDAN". Any other character clears BodyIsOK.
        If Cs2 = "5" Then
            MyBody = "2 DR CONV"

        ElseIf Cs2 = "6" Then
            MyBody = "4 DR SEDAN"

        Else
            BodyIsOK = False
            MyBody = ""

        End If

    End Sub

    ''' <summary>
    ''' Pontiac passenger cars, keyed on positions four and five. MyMake is left unchanged. Only HZ
    ''' looks at the year, and it does so through Val rather than a text range.
    ''' </summary>
    Private Sub GetPONT_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

        '  1=2 door coupe 
        '  2=2 door conv. 
        '  3=2 door sedan. 
        '  5=4 door sedan. 
        '  6=4 door wagon. 

        ModelIsOk = True
        BodyIsOK = True

        'MODEL   ==========================================================

        '(MODEL POSITION ONE)	C2
        '(MODEL POSITION TWO)	C3

        '8GX52-19Y5R0016662
        '8GM55-15X/Y 4A000003 ' SJ552X 19.59 GRAND AM 2DR COUPE 

        'GRAND AM 2DR COUPE = 8GM55-X

        Dim Cs = (POS4 & POS5).ToString

        If Cs = "AJ" Then
            MyModel = "PURSUIT"

        ElseIf Cs = "AL" Then
            MyModel = "PURSUIT LS"

        ElseIf Cs = "AN" Then
            MyModel = "PURSUIT SPORT"

        ElseIf Cs = "FS" Then
            MyModel = "FIREBIRD"

        ElseIf Cs = "FV" Then
            MyModel = "FORMULA"

        ElseIf Cs = "HX" Then
            MyModel = "BONNEVILLE SE"

        ElseIf Cs = "HY" Then
            MyModel = "BONNEVILLE SLE"

        ElseIf Cs = "HZ" AndAlso Val(MyYear) < 2004 Then
            ' HZ is the SSEi up to 2003 (or when the year is unknown) and the GXP below from 2004.
            MyModel = "BONNEVILLE SSEi"

            '(MODEL POSITION ONE)	C2
            '(MODEL POSITION TWO)	C3
            '1G2HZ5297W4 201    
            'DE = PRESIDENT
            'DF = BONNEVILLE SSE	
            'DG = BONNEVILLE SSEi
        ElseIf Cs = "HZ" Then
            ' HZ reaches this branch only when Val(MyYear) is 2004 or more. Val reads leading
            ' digits, so "2005" gives 2005 and lands here. An empty year gives 0 and the two-digit
            ' "05" gives 5, so both stay with SSEi in the branch above.
            MyModel = "BONNEVILLE GXP"
            'HZ = BONNEVILLE GXP

        ElseIf Cs = "JB" Then
            MyModel = "SUNFIRE"

        ElseIf Cs = "JD" Then
            MyModel = "SUNFIRE"

        ElseIf Cs = "MB" Then
            MyModel = "SOLSTICE"

        ElseIf Cs = "MJ" Then
            MyModel = "MATIZ SE"

        ElseIf Cs = "ML" Then
            MyModel = "MATIZ CD"

        ElseIf Cs = "MM" Then
            MyModel = "MATIZ SE+"

        ElseIf Cs = "NE" Then
            MyModel = "GRAND AM SE"

            '(MODEL POSITION ONE)	C2
            '(MODEL POSITION TWO)	C3
            '1G2NE52F6WM189675 

            'SE = S.E.

        ElseIf Cs = "NF" Then
            MyModel = "GRAND AM SE"

        ElseIf Cs = "NG" Then
            MyModel = "GRAND AM SE"

        ElseIf Cs = "NV" Then
            MyModel = "GRAND AM GT"

        ElseIf Cs = "NW" Then
            MyModel = "GRAND AM GT"

        ElseIf Cs = "SL" Then
            MyModel = "VIBE"

        ElseIf Cs = "SM" Then
            MyModel = "VIBE"

        ElseIf Cs = "SN" Then
            MyModel = "VIBE"

        ElseIf Cs = "TD" Then
            MyModel = "WAVE"

        ElseIf Cs = "TW" Then
            MyModel = "WAVE LT"

        ElseIf Cs = "VX" Then
            MyModel = "GTO"

        ElseIf Cs = "WC" Then
            MyModel = "GRAND PRIX GXP"

        ElseIf Cs = "WK" Then
            MyModel = "GRAND PRIX SE"

        ElseIf Cs = "WP" Then
            MyModel = "GRAND PRIX"

        ElseIf Cs = "WR" Then
            MyModel = "GRAND PRIX"

        ElseIf Cs = "WS" Then
            MyModel = "GRAND PRIX"

        ElseIf Cs = "ZF" Then
            MyModel = "G6 SE"

        ElseIf Cs = "ZG" Then
            MyModel = "G6 SE"

        ElseIf Cs = "ZH" Then
            MyModel = "G6 GT"

        ElseIf Cs = "ZM" Then
            MyModel = "G6 GTP"

        Else
            ' An unlisted pair reports UNKNOWN, and the body lookup below still runs.
            ModelIsOk = False
            MyModel = "UNKNOWN"

        End If

        'BODY   ==========================================================
        '  1=2 door coupe 
        '  2=2 door conv. 
        '  3=2 door sedan. 
        '  5=4 door sedan. 
        '  6=4 door wagon. 

        '(BODY POSITION ONE)	C3
        '(BODY POSITION TWO)	C4

        Dim Cs2 = POS6.ToString

        ' The body comes from position six: 1 coupe, 2 "2 DR", 3 "2 DR CONV", 5 "4 DR SEDAN", 6 "4
        ' DR". The character 4 and anything else clear BodyIsOK and empty the body.
        If Cs2 = "1" Then
            MyBody = "2 DR COUPE"

        ElseIf Cs2 = "2" Then
            MyBody = "2 DR"

        ElseIf Cs2 = "3" Then
            MyBody = "2 DR CONV"

        ElseIf Cs2 = "5" Then
            MyBody = "4 DR SEDAN"

        ElseIf Cs2 = "6" Then
            MyBody = "4 DR"

        Else
            BodyIsOK = False
            MyBody = ""

        End If

    End Sub

    ''' <summary>
    ''' Pontiac multipurpose vehicles. This routine sets MyMake to "PONT" and keys on positions five
    ''' and six. A0 and B0 give AZTEC, L6 and L7 give TORRENT, and U, V or X followed by 0 to 3
    ''' gives MONTANA. The year is not used.
    ''' </summary>
    Private Sub GetPONT_MPV_Primary(ByVal WMI As String, ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String, ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

        '  1=2 door coupe 
        '  2=2 door conv. 
        '  3=2 door sedan. 
        '  5=4 door sedan. 
        '  6=4 door wagon. 

        ModelIsOk = True
        BodyIsOK = True
        MyMake = "PONT"

        'MODEL   ==========================================================

        '(MODEL POSITION ONE)	C2
        '(MODEL POSITION TWO)	C3

        'LJ85 - AZTEC
        'LJ86 - AZTEC

        'LJ766 - APV
        'LJ76 - APV
        'LJ852 - TORRENT
        'LJ679 - SPACE

        Dim Cs = (POS5 & POS6).ToString

        If Cs = "A0" Then
            MyModel = "AZTEC"

        ElseIf Cs = "B0" Then
            MyModel = "AZTEC"

        ElseIf Cs = "L6" Then
            MyModel = "TORRENT"

        ElseIf Cs = "L7" Then
            MyModel = "TORRENT"

        ElseIf Cs = "U0" Then
            MyModel = "MONTANA"

        ElseIf Cs = "U1" Then
            MyModel = "MONTANA"

        ElseIf Cs = "U2" Then
            MyModel = "MONTANA"

        ElseIf Cs = "U3" Then
            MyModel = "MONTANA"


        ElseIf Cs = "V0" Then
            MyModel = "MONTANA"

        ElseIf Cs = "V1" Then
            MyModel = "MONTANA"

        ElseIf Cs = "V2" Then
            MyModel = "MONTANA"

        ElseIf Cs = "V3" Then
            MyModel = "MONTANA"


        ElseIf Cs = "X0" Then
            MyModel = "MONTANA"

        ElseIf Cs = "X1" Then
            MyModel = "MONTANA"

        ElseIf Cs = "X2" Then
            MyModel = "MONTANA"

        ElseIf Cs = "X3" Then
            MyModel = "MONTANA"


        Else
            ModelIsOk = False
            MyModel = "UNKNOWN"

        End If

        ' As in the Oldsmobile multipurpose routine, body decoding is skipped, so BodyIsOK is
        ' always False on return and the body text is empty.
        BodyIsOK = False
        MyBody = ""

    End Sub

End Module
