' Decodes model and body-style names from individual VIN characters, and checks the VIN check
' character. The model decoders take characters the caller has already pulled out of the VIN, plus
' a year string for Volkswagen and Volvo, and write their result into a ByRef string, falling back
' to "UNKNOWN". The check routine looks up a value for each character and a weight for its
' position through two helpers, sums the products, and compares the sum modulo 11 with the ninth
' character. The body path uses the make code to choose which VIN character to read, then hands
' that character to a lookup for that make. Option Compare Text makes string comparisons, such as
' the make codes, ignore case.
Option Compare Text

Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' Only POS4 decides the model. The other characters are accepted but not read, so any POS4
    ''' other than A, C, D, E or F gives "UNKNOWN".
    ''' </summary>
    Private Sub GetSAAB_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByRef VINModel As String)

        Select Case POS4

            Case "A", "a" : VINModel = "900"
            Case "C", "c" : VINModel = "9000"
            Case "D", "d" : VINModel = "900S"
            Case "E", "e" : VINModel = "9-5"
            Case "F", "f" : VINModel = "9-3"
            Case Else : VINModel = "UNKNOWN"

        End Select

    End Sub

    ''' <summary>
    ''' The model comes mainly from POS7 and then POS8. Inside the POS7 "1" group, POS4 and POS5
    ''' narrow it further, and the year splits one code by model year.
    ''' </summary>
    Private Sub GetVolkswagon_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByVal Year As String, ByRef VINModel As String)

        ' CInt runs before any branch. A Year that cannot convert to an Integer therefore raises
        ' an exception even for codes that never read the year.
        Dim tmpYear As Integer = CInt(Year)
        Select Case POS7

            Case "0"

                ' POS7 "0" is recognised only together with POS8 "3".
                If POS8 = "3" Then VINModel = "SCIROCCO" Else VINModel = "UNKNOWN"

            Case "1"

                ' Years up to 1984 give RABBIT and years from 1985 give CABRIOLET.
                If POS8 = "5" Then       'RABBITS CONVERT
                    If tmpYear <= 1984 Then
                        VINModel = "RABBIT"
                    ElseIf tmpYear > 1984 Then
                        VINModel = "CABRIOLET"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS8 = "6" Then
                    VINModel = "JETTA"

                ElseIf POS8 = "7" Then
                    ' For POS8 "7", the model depends on POS5 and then on POS4. For example, POS5
                    ' "B" with POS4 "D" gives "GTI", while POS5 "B" with POS4 "A" gives "RABBIT".
                    If POS5 = "A" Or POS5 = "a" Then
                        If POS4 = "A" Or POS4 = "a" Then
                            VINModel = "GOLF"
                        ElseIf POS4 = "B" Or POS4 = "b" Then
                            VINModel = "GOLF"
                        ElseIf POS4 = "E" Or POS4 = "e" Then
                            VINModel = "RABBIT"
                        ElseIf POS4 = "F" Or POS4 = "f" Then
                            VINModel = "GOLF"
                        Else
                            VINModel = "UNKNOWN"
                        End If
                    ElseIf POS5 = "B" Or POS5 = "b" Then

                        If POS4 = "A" Or POS4 = "a" Then
                            VINModel = "RABBIT"
                        ElseIf POS4 = "B" Or POS4 = "b" Then
                            VINModel = "RABBIT"
                        ElseIf POS4 = "C" Or POS4 = "c" Then
                            VINModel = "RABBIT"
                        ElseIf POS4 = "D" Or POS4 = "d" Then
                            VINModel = "GTI"
                        ElseIf POS4 = "F" Or POS4 = "f" Then
                            VINModel = "RABBIT"
                        Else
                            VINModel = "UNKNOWN"
                        End If
                    ElseIf POS5 = "C" Or POS5 = "c" Then
                        ' POS5 "C" or "G" gives "RABBIT" whatever POS4 holds.
                        VINModel = "RABBIT"
                    ElseIf POS5 = "G" Or POS5 = "g" Then
                        VINModel = "RABBIT"
                    Else
                        VINModel = "UNKNOWN"
                    End If

                ElseIf POS8 = "C" Or POS8 = "c" Then
                    VINModel = "BEETLE"
                ElseIf POS8 = "E" Or POS8 = "e" Then
                    VINModel = "CABRIOLET"
                ElseIf POS8 = "G" Or POS8 = "g" Then

                    ' Within POS8 "G", POS4 picks GOLF, GTI or JETTA. Letters not listed here,
                    ' such as "A", fall through to "UNKNOWN".
                    If POS4 = "B" Or POS4 = "b" Then
                        VINModel = "GOLF"
                    ElseIf POS4 = "D" Or POS4 = "d" Then
                        VINModel = "GTI"
                    ElseIf POS4 = "F" Or POS4 = "f" Then
                        VINModel = "GOLF"
                    ElseIf POS4 = "M" Or POS4 = "m" Then
                        VINModel = "JETTA"
                    ElseIf POS4 = "R" Or POS4 = "r" Then
                        VINModel = "JETTA"
                    ElseIf POS4 = "S" Or POS4 = "s" Then
                        VINModel = "JETTA"
                    ElseIf POS4 = "T" Or POS4 = "t" Then
                        VINModel = "JETTA"
                    Else
                        VINModel = "UNKNOWN"
                    End If

                ElseIf POS8 = "H" Or POS8 = "h" Then

                    ' POS8 "H" has the widest POS4 table, and "V" is the only letter in it that
                    ' gives "PASSAT".
                    If POS4 = "D" Or POS4 = "d" Then
                        VINModel = "GTI"
                    ElseIf POS4 = "F" Or POS4 = "f" Then
                        VINModel = "GOLF"
                    ElseIf POS4 = "K" Or POS4 = "k" Then
                        VINModel = "GOLF"
                    ElseIf POS4 = "L" Or POS4 = "l" Then
                        VINModel = "GOLF"
                    ElseIf POS4 = "P" Or POS4 = "p" Then
                        VINModel = "JETTA"
                    ElseIf POS4 = "R" Or POS4 = "r" Then
                        VINModel = "JETTA"
                    ElseIf POS4 = "S" Or POS4 = "s" Then
                        VINModel = "JETTA"
                    ElseIf POS4 = "T" Or POS4 = "t" Then
                        VINModel = "JETTA"
                    ElseIf POS4 = "V" Or POS4 = "v" Then
                        VINModel = "PASSAT"
                    ElseIf POS4 = "W" Or POS4 = "w" Then
                        VINModel = "JETTA"
                    ElseIf POS4 = "X" Or POS4 = "x" Then
                        VINModel = "JETTA"
                    ElseIf POS4 = "Y" Or POS4 = "y" Then
                        VINModel = "JETTA"
                    Else
                        VINModel = "UNKNOWN"
                    End If
                ElseIf POS8 = "J" Or POS8 = "j" Then
                    VINModel = "JETTA"
                ElseIf POS8 = "M" Or POS8 = "m" Then
                    VINModel = "JETTA"
                ElseIf POS8 = "N" Or POS8 = "n" Then
                    VINModel = "JETTA"
                ElseIf POS8 = "Y" Or POS8 = "y" Then
                    VINModel = "BEETLE"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "2"
                ' POS7 "2" recognises only POS8 "5".
                If POS8 = "5" Then VINModel = "VANAGON" Else VINModel = "UNKNOWN"

            Case "3"

                If POS8 = "0" Then
                    VINModel = "FOX"
                ElseIf POS8 = "1" Then
                    VINModel = "PASSAT"
                ElseIf POS8 = "2" Or POS8 = "3" Then
                    VINModel = "QUANTUM"
                ElseIf POS8 = "A" Or POS8 = "a" Then
                    VINModel = "PASSAT"
                ElseIf POS8 = "B" Or POS8 = "b" Then
                    VINModel = "PASSAT"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "5"
                If POS8 = "0" Then
                    VINModel = "CORRADO"
                ElseIf POS8 = "3" Then
                    VINModel = "SCIROCCO"
                ElseIf POS8 = "M" Or POS8 = "m" Then
                    VINModel = "JETTA"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "7"

                If POS8 = "0" Then
                    VINModel = "EURO"
                ElseIf POS8 = "L" Or POS8 = "l" Then
                    VINModel = "TOUAREG"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "9"

                If POS8 = "M" Or POS8 = "m" Then
                    VINModel = "JETTA"
                Else
                    VINModel = "UNKNOWN"
                End If

            ' POS7 values 4, 6, 8 and any letter all land here.
            Case Else : VINModel = "UNKNOWN"

        End Select

    End Sub

    ''' <summary>
    ''' POS4 selects the model. Code "A" is refined by POS8, code "D" by POS6 and code "L" by model
    ''' year, while each other recognised letter maps straight to one model.
    ''' </summary>
    Private Sub GetVolvo_Secondary(ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char, ByVal Year As String, ByRef VINModel As String)

        ' Converted up front, so a non-numeric Year throws even when POS4 is not "L", the only
        ' case that reads tmpYear.
        Dim tmpYear As Integer = CInt(Year)

        Select Case POS4

            Case "A", "a"

                ' Example: POS4 "A" with POS8 "4" gives "244".
                If POS8 = "2" Then
                    VINModel = "242"
                ElseIf POS8 = "4" Then
                    VINModel = "244"
                ElseIf POS8 = "5" Then
                    VINModel = "245"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "C", "c" : VINModel = "XC90"

            Case "D", "d"

                ' For code "D", POS6 "8" gives "740", and "6" or "7" gives "760".
                If POS6 = "8" Then
                    VINModel = "740"
                ElseIf POS6 = "7" Or POS6 = "6" Then
                    VINModel = "760"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "F", "f" : VINModel = "740"
            Case "G", "g" : VINModel = "760"
            Case "J", "j" : VINModel = "940"
            Case "K", "k" : VINModel = "960"

            Case "L", "l"

                ' 1997 and earlier give 850 and 1998 and later give S70.
                If tmpYear <= 1997 Then
                    VINModel = "850"
                ElseIf tmpYear > 1997 Then
                    VINModel = "S70"
                Else
                    VINModel = "UNKNOWN"
                End If

            Case "R", "r" : VINModel = "S60"
            Case "S", "s" : VINModel = "V70"
            Case "T", "t" : VINModel = "580"
            Case "X", "x" : VINModel = "740"
            Case Else : VINModel = "UNKNOWN"

        End Select

    End Sub

    '*************************************************************************
    '*				Check Sum Validation Code				          		 *
    '*************************************************************************

    Private Function ValidateCheckSum(ByVal VIN As System.Text.StringBuilder) As String

        ' Returns "TRUE" when the ninth character (index 8) matches the computed check character
        ' and "FALSE" when it does not. It returns "ERROR" when any of the other sixteen
        ' characters has no value in CharValue. The results are strings, not Booleans. VIN must
        ' hold at least 17 characters, or reading VIN.Chars raises an exception.
        Dim tempValue As Integer        'Temp Var
        Dim tempPosition As Integer     'Letter Position Value
        Dim VINCheckSum As Integer      'Computed CheckSum Value
        Dim ManualChkSumChar As Char    'Hand Entered CheckSum Value
        Dim ComputedChkSumChar As Char  'Computed CheckSum Character
        Dim IsValid As Boolean = True   'Valid Character Flag
        Dim POS As Integer              'VIN Position
        Dim ManualCheckSumValue As Integer 'Hand Entered Check Value Decoded

        POS = 0                         'Start With 1st Character in VIN

        ' Continue Looking For Numbers In VIN From Left To Right --
        ' If A Non-Legal Character is Found Than Set Flag To False, 
        ' Else If a Number is Found Assign Values

        VINCheckSum = 0
        tempValue = 0

        ' Visits indices 0 through 16 once each. Index 8 is left out of the sum because it holds
        ' the check character being verified.
        Do Until POS = 17

            If POS <> 8 Then

                tempValue = CharValue(VIN.Chars(POS))
                tempPosition = PosValue(POS)

                ' CharValue returns 11 for any character outside its table, such as I, O, Q or a
                ' space, and that marks the VIN invalid. PosValue never returns 11 for indices 0
                ' to 16. Summing continues after an invalid character, but the sum is then not
                ' used.
                If tempValue = 11 Or tempPosition = 11 Then
                    IsValid = False
                End If

                ' Worked example: for "11111111111111111", each of the sixteen weighted positions
                ' adds 1 times its weight. The sum is 8+7+6+5+4+3+2+10+9+8+7+6+5+4+3+2 = 89.
                tempValue = tempValue * tempPosition
                VINCheckSum = VINCheckSum + tempValue

            End If
            POS = POS + 1

        Loop

        If IsValid = True Then

            ' Continuing the example, 89 Mod 11 = 1, so the computed character is "1" and the
            ' all-ones VIN returns "TRUE". Despite its name, this variable holds the computed
            ' remainder, which ranges from 0 to 10.
            ManualCheckSumValue = VINCheckSum Mod 11

            ' A remainder of 10 cannot be written as one digit, so it is represented by "X".
            If ManualCheckSumValue = 10 Then
                ComputedChkSumChar = "X"
            Else
                ' For remainders 0 to 9, CStr followed by CChar gives the matching digit
                ' character.
                ComputedChkSumChar = CChar(CStr(ManualCheckSumValue))
            End If

            ' A lower-case "x" is turned into "X" so it can match the computed "X". Every other
            ' character is compared exactly as entered.
            If VIN(8) = "x" Then
                ManualChkSumChar = "X"
            ElseIf VIN(8) = "X" Then
                ManualChkSumChar = "X"
            Else
                ManualChkSumChar = VIN(8)
            End If

            If ManualChkSumChar = ComputedChkSumChar Then
                Return ("TRUE")
            Else
                Return ("FALSE")
            End If

        Else : Return ("ERROR")

        End If

    End Function

    'Check Sum Validation Support Functions

    Private Function CharValue(ByVal Character As Char) As Integer

        ' Maps a VIN character to its numeric value. Letters run through 1 to 9 and skip I, O and
        ' Q, while digits map to themselves.
        Dim Value As Integer

        Select Case Character

            Case "a", "A" : Value = 1      'A = 1
            Case "b", "B" : Value = 2      'B = 2
            Case "c", "C" : Value = 3      'C = 3
            Case "d", "D" : Value = 4      'D = 4
            Case "e", "E" : Value = 5      'E = 5
            Case "f", "F" : Value = 6      'F = 6
            Case "g", "G" : Value = 7      'G = 7
            Case "h", "H" : Value = 8      'H = 8
            Case "j", "J" : Value = 1      'J = 1
            Case "k", "K" : Value = 2      'K = 2
            Case "l", "L" : Value = 3      'L = 3
            Case "m", "M" : Value = 4      'M = 4
            Case "n", "N" : Value = 5      'N = 5
            Case "p", "P" : Value = 7      'P = 7
            Case "r", "R" : Value = 9      'R = 9
            Case "s", "S" : Value = 2      'S = 2
            Case "t", "T" : Value = 3      'T = 3
            Case "u", "U" : Value = 4      'U = 4
            Case "v", "V" : Value = 5      'V = 5
            Case "w", "W" : Value = 6      'W = 6
            Case "x", "X" : Value = 7      'X = 7
            Case "y", "Y" : Value = 8      'Y = 8
            Case "z", "Z" : Value = 9      'Z = 9
            Case "1" : Value = 1
            Case "2" : Value = 2
            Case "3" : Value = 3
            Case "4" : Value = 4
            Case "5" : Value = 5
            Case "6" : Value = 6
            Case "7" : Value = 7
            Case "8" : Value = 8
            Case "9" : Value = 9
            Case "0" : Value = 0
            ' No valid character maps to 11, so ValidateCheckSum uses it as the error marker.
            Case Else : Value = 11

        End Select

        CharValue = Value

    End Function

    ''' <summary>
    ''' Gives the weight for a zero-based VIN index. Weights fall from 8 to 2 over indices 0 to 6,
    ''' index 7 weighs 10, index 8 weighs 0, and indices 9 to 16 fall from 9 to 2.
    ''' </summary>
    Private Function PosValue(ByVal Position As Integer) As Integer

        Dim Value As Integer

        Select Case Position

            Case 0 : Value = 8
            Case 1 : Value = 7
            Case 2 : Value = 6
            Case 3 : Value = 5
            Case 4 : Value = 4
            Case 5 : Value = 3
            Case 6 : Value = 2
            Case 7 : Value = 10
            Case 8 : Value = 0
            Case 9 : Value = 9
            Case 10 : Value = 8
            Case 11 : Value = 7
            Case 12 : Value = 6
            Case 13 : Value = 5
            Case 14 : Value = 4
            Case 15 : Value = 3
            Case 16 : Value = 2
            ' Indices outside 0 to 16 return the same 11 marker that CharValue uses.
            Case Else : Value = 11

        End Select

        PosValue = Value

    End Function

    Private Sub GetBody_Primary()

    End Sub

    ''' <summary>
    ''' Picks one VIN character by make code and passes it to that make's body lookup. Indices are
    ''' zero-based, so TempVIN(5) is the sixth character. Make codes not listed here set Body to
    ''' "UNKNOWN".
    ''' </summary>
    Private Sub GetBody_Secondary(ByVal MyVIN As String, ByVal Make As String, ByRef Body As String)

        Dim TempVIN As System.Text.StringBuilder = New System.Text.StringBuilder
        ' Copies the VIN into a StringBuilder so single characters can be read by index. A VIN
        ' shorter than the index the chosen make needs raises an exception.
        TempVIN.Insert(0, MyVIN)

        Select Case Make

            ' Under Option Compare Text these make codes match regardless of case.
            Case "BUIC", "CADI", "CHEV", "GMC", "OLDS", "PONT", "STRN"

                GetGMBody(TempVIN(5), Body)

            Case "TOYT"
                GetTOYTBody(TempVIN(3), Body)

            Case "SUBA"
                GetSUBABody(TempVIN(4), Body)

            Case "VOLV" : GetVOLVBody(TempVIN(7), Body)

            Case Else : Body = "UNKNOWN"

        End Select

    End Sub

    Private Sub GetGMBody(ByVal POS6 As Char, ByRef VINBody As String)

        Select Case POS6

            Case "1" : VINBody = "2D CPE"
            Case "2" : VINBody = "2D SED"
            Case "3" : VINBody = "2D CONV"
            ' Each four-door style is shared by two codes: 5 and 6 give sedan, 8 and 9 give wagon.
            Case "5", "6" : VINBody = "4D SED"
            Case "8", "9" : VINBody = "4D SW"
            Case Else : VINBody = "UNKNOWN"

        End Select

    End Sub

    Private Sub GetTOYTBody(ByVal POS4 As Char, ByRef VINBody As String)

        Select Case POS4

            Case "F", "f" : VINBody = "2D CONV"
            Case "C", "c" : VINBody = "2D CPE"
            Case "A", "a" : VINBody = "2D SED"
            Case "D", "d" : VINBody = "3D CPE"
            Case "B", "b" : VINBody = "4D SED"
            Case "G", "H", "g", "h" : VINBody = "4D SW"
            ' Three letters in either case all give the five-door wagon.
            Case "K", "L", "Z", "k", "l", "z" : VINBody = "5D SW"
            Case "M", "m" : VINBody = "5D VAN"
            Case Else : VINBody = "UNKNOWN"

        End Select

    End Sub

    ''' <summary>
    ''' Maps the fifth VIN character to a generic body style without a door count. C and D give
    ''' sedan, F, G and K give wagon, and M gives coupe.
    ''' </summary>
    Private Sub GetSUBABody(ByVal POS5 As Char, ByRef VINBody As String)

        Select Case POS5

            Case "C", "c" : VINBody = "SED"
            Case "D", "d" : VINBody = "SED"
            Case "F", "f" : VINBody = "SW"
            Case "G", "g" : VINBody = "SW"
            Case "K", "k" : VINBody = "SW"
            Case "M", "m" : VINBody = "CPE"
            Case "E"
            Case "H"
            Case "I"
            Case "J"
            Case "L"
            Case "e"
            Case "h"
            Case "i"
            Case "j"
            Case "l"

        End Select

    End Sub

    Private Sub GetVOLVBody(ByVal POS8 As Char, ByRef VINBody As String)

        ' Only "2", "4" and "5" assign a value, so any other character leaves VINBody as the
        ' caller passed it. These digits are the same three that GetVolvo_Secondary reads from
        ' POS8 for code "A".
        Select Case POS8

            Case "2" : VINBody = "2D SED"
            Case "4" : VINBody = "4D SED"
            Case "5" : VINBody = "SW"

        End Select

    End Sub

End Module
