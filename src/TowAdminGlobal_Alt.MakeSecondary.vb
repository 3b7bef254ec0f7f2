' Maps a three-character code to a short make label. The Case lists are tried in order, and the
' label of the first list that holds the code is returned. The caller's IsOK flag is set True on
' entry and turned False only when no list matches, in which case "UNKNOWN" comes back. Text
' comparison makes every match, including the To ranges, ignore letter case, so "wba" gives BMW.
Option Compare Text

Partial Module TowAdminGlobal_Alt
    Private Function GetMake_Secondary(WMI As String, ByRef IsOK As Boolean) As String
        ' IsOK is reset on every call, so a caller can reuse one flag variable across several
        ' lookups without clearing it.
        IsOK = True
        Dim make = ""
        ' Select Case stops at the first matching Case, so order decides overlaps: "JH4" gives
        ' ACUR before the HOND range below sees it, and likewise JT8 gives LEXU, JNK gives INFI,
        ' 1P3 gives DODG and KNJ gives FORD.
        Select Case WMI
            Case "19U", "JH4"
                Return "ACUR"
            Case "WAN", "WAU"
                make = "AUDI"
            Case "4US", "WBA", "WBS"
                make = "BMW"
            Case "1G4", "2G4", "3G4"
                make = "BUIC"
            Case "1G6"
                make = "CADI"
            ' "1Y1", "2C1" and "J81" are also listed under GEO further down, but this earlier Case
            ' catches them first, so of that list only "JG1" ever returns GEO.
            Case "1G1", "1GB", "1GC", "1GN", "1Y1", "2C1", "3G1", "J81"
                make = "CHEV"
            Case "2G1"
                make = "CHEV-PONT"
            Case "1C3", "1C4", "2C3", "2C4", "3C3", "3C4", "3C8", "4C3"
                Return "CHRY"
            Case "VF7"
                make = "CITR"
            ' To ranges compare by sort order, not by length, so a longer input sorting between
            ' the ends, such as "KLAB", also matches. "KL2" is left out of these ranges and falls
            ' through to PONT.
            Case "KLA" To "KLZ", "KL1", "KL3" To "KL9", "KL0"
                make = "DAEW"
            Case "1B3", "1B4", "1B7", "1D4", "1D7", "1P3", "2B3", "2B4", "3B3", "3B7", "4B3", "JB4", "JB7"
                Return "DODG"
            Case "ZFF", "ZDF"
                make = "FERR"
            Case "ZFA"
                make = "FIAT"
            Case "1F1", "1F6", "1F7", "1FA", "1FB", "1FC", "1FD", "1FM", "1FT", "1ZV", "2FA", "2FD", "2FM", "2FT", "3FA", "3FD", "3FN", "3FR", "3FT", "KNJ"
                make = "FORD"
            Case "1Y1", "2C1", "J81", "JG1"
                Return "GEO"
            Case "1GD", "1GK", "1GT"
                make = "GMC"
            Case "1HA" To "1HZ", "1H1" To "1H9", "1H0"
                make = "HOND"
            ' The letter ranges skip "2HM", which lets that code fall through to the HYUN case
            ' below.
            Case "2HA" To "2HL", "2HN" To "2HZ", "2H1" To "2H9", "2H0", "4S6"
                make = "HOND"
            Case "JHA" To "JHZ", "JH1" To "JH9", "JH0"
                make = "HOND"
            Case "2HM", "KMH"
                make = "HYUN"
            Case "JNK", "JNR", "JNX"
                Return "INFI"
            Case "4S2", "JAA", "JAB", "JAC"
                make = "ISUZ"
            Case "SAJ"
                make = "JAGU"
            Case "1J4", "1JC", "2J4"
                Return "JEEP"
            Case "KNA" To "KNZ", "KN1" To "KN9", "KN0"
                make = "KIA"
            Case "SAL"
                make = "LNDR"
            Case "JT8"
                Return "LEXU"
            Case "1L1", "1LJ", "1LN", "1MR", "5L1", "5LM", "5LT"
                make = "LINC"
            Case "SCC"
                make = "LOTU"
            Case "1YV", "4F2", "4F4"
                make = "MAZD"
            Case "JMA" To "JMZ", "JM1" To "JM9", "JM0"
                make = "MAZD"
            Case "WDB"
                make = "MERZ"
            Case "1ME", "1MH", "2ME", "2MH", "2MR", "3MA", "4M2"
                make = "MERC"
            Case "WMW"
                make = "MINI"
            Case "4A3", "JA3"
                make = "MITS"
            Case "1N4", "1N6"
                make = "NISS"
            Case "3NA" To "3NZ", "3N1" To "3N9", "3N0", "4N2"
                make = "NISS"
            Case "JNA" To "JNZ", "JN1" To "JN9", "JN0"
                make = "NISS"
            Case "1G3", "2G3"
                make = "OLDS"
            Case "1PA" To "1PZ", "1P1" To "1P9", "1P0", "4PA" To "4PZ", "4P1" To "4P9", "4P0", "JPA" To "JPZ", "JP1" To "JP9", "JP0"
                make = "PLYM"
            Case "VF3"
                make = "PEUG"
            Case "1G2", "1GM", "2G2", "3G2", "5Y2", "KL2"
                make = "PONT"
            Case "WP0"
                make = "PORS"
            Case "VF1"
                make = "RENA"
            Case "YK1", "YS3"
                make = "SAA"
            Case "1G8"
                make = "STRN"
            Case "VSS"
                make = "SEAT"
            Case "4S3", "4S4", "JFA" To "JFZ", "JF1" To "JF9", "JF0"
                make = "SUBA"
            Case "2SA" To "2SZ", "2S1" To "2S9", "2S0", "JSA" To "JSZ", "JS1" To "JS9", "JS0"
                make = "SUZI"
            ' "4N2" is left out of these ranges, but the earlier NISS case already claims it.
            Case "1NX", "4NA" To "4NZ", "4N1", "4N3" To "4N9", "4N0", "5NA" To "5NZ", "5N1" To "5N9", "5N0", "1TA" To "1TZ", "1T1" To "1T9", "1T0", "4TA" To "4TZ", "4T1" To "4T9", "4T0", "5TA" To "5TZ", "5T1" To "5T9", "5T0", "JTA" To "JTZ", "JT1" To "JT9", "JT0"
                make = "TOYT"
            Case "1VW", "3VW", "9BW", "WV2", "WVW"
                make = "VOLK"
            Case "YV1"
                make = "VOLV"
            ' Any input that matches no list lands here, including an empty string, which sorts
            ' before the low end of every range.
            Case Else
                IsOK = False
                make = "UNKNOWN"
        End Select
        ' Cases that only assign make fall through to this return. The Cases that return early
        ' give the same outcome, since IsOK is already True.
        Return make
    End Function

End Module
