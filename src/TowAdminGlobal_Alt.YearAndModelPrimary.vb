Option Compare Text

Imports System.Text
Imports System.Timers
Imports TowAdmin.TowAdminGlobal
Imports TowAdmin.Module_Subs

Partial Module TowAdminGlobal_Alt

  ''' <summary>
  ''' Maps one model-year character to a four-digit year, returned as a string rather than a number.
  ''' It covers 1984 through 2013, with each year reached by exactly one character. Input longer
  ''' than one character, empty or Nothing matches no case and yields "UNKNOWN".
  ''' </summary>
  Private Function GetYear(ByVal POS10 As String) As String
    ' Option Compare Text at the top of the file makes these matches case-insensitive, so "b"
    ' returns "2011" just as "B" does.
    Select Case POS10
      ' A through D give 2010 through 2013, but E onward give the 1980s and 1990s. So "C" gives
      ' "2012" while "E" gives "1984", never a later year. Changing either block moves the decade
      ' a letter falls in.
      Case "A"
        ' The result is set by assigning to the function name rather than with Return, so control
        ' still runs on to End Select. Each branch makes exactly one assignment, and that
        ' assignment is the value returned.
        GetYear = "2010"
      Case "B"
        ' Within the A to D block each letter adds one year to 2010. B is one letter past A and
        ' gives 2011, and D is three past A and gives 2013.
        GetYear = "2011"
      Case "C"
        GetYear = "2012"
      Case "D"
        ' "2013" from D is the latest year any input can produce here; no character maps to a
        ' later year.
        GetYear = "2013"
      Case "E"
        ' From E onward the year is 1984 plus the letter's distance from E, minus the letters
        ' skipped so far. H is three past E with nothing skipped, so it gives 1984 + 3 = 1987.
        GetYear = "1984"
      Case "F"
        GetYear = "1985"
      Case "G"
        GetYear = "1986"
      Case "H"
        ' H is the last letter before the first gap, so the plain distance-from-E count holds only
        ' for E through H.
        GetYear = "1987"
      ' The letters skip I, so H ("1987") is followed directly by J ("1988"), and "I" falls
      ' through to "UNKNOWN".
      Case "J"
        GetYear = "1988"
      Case "K"
        GetYear = "1989"
      Case "L"
        ' L gives 1990: it is seven letters past E, minus the one skipped I, so 1984 + 7 - 1.
        GetYear = "1990"
      Case "M"
        GetYear = "1991"
      Case "N"
        ' N gives 1992 by the same count, 1984 + 9 - 1, and is the last letter before O breaks the
        ' run again.
        GetYear = "1992"
      ' O is skipped as well, so N is "1992" and P is "1993".
      Case "P"
        GetYear = "1993"
      ' Q is skipped, so P is "1993" and R is "1994".
      Case "R"
        ' By R three letters have been skipped (I, O and Q), so R, thirteen past E, gives 1984 +
        ' 13 - 3 = 1994.
        GetYear = "1994"
      Case "S"
        GetYear = "1995"
      Case "T"
        ' T gives 1996, which is 1984 + 15 - 3. U comes right after it and is the fourth letter
        ' skipped.
        GetYear = "1996"
      ' U is skipped, so T is "1996" and V is "1997".
      Case "V"
        ' V gives 1997, which is 1984 + 17 - 4, with I, O, Q and U all subtracted.
        GetYear = "1997"
      Case "W"
        GetYear = "1998"
      Case "X"
        ' X gives 1999, which is 1984 + 19 - 4. It is the latest 1900s year this method returns.
        GetYear = "1999"
      ' Y is the last letter mapped, and "Z" returns "UNKNOWN".
      Case "Y"
        ' Y gives 2000, which is 1984 + 20 - 4. It is the one letter whose year falls between the
        ' 1990s letters and the 2001 to 2009 digits.
        GetYear = "2000"
      ' Digits 1 through 9 follow "Y" (2000) and give 2001 through 2009, so the digit equals the
      ' year's last digit. "0" is not listed and returns "UNKNOWN".
      Case "1"
        ' The match is on the whole string, so "1" gives "2001" but "01", or "1" followed by a
        ' space, gives "UNKNOWN".
        GetYear = "2001"
      Case "2"
        GetYear = "2002"
      Case "3"
        GetYear = "2003"
      Case "4"
        GetYear = "2004"
      Case "5"
        ' Each digit maps to 2000 plus that digit, so "5" gives 2000 + 5 = "2005".
        GetYear = "2005"
      Case "6"
        GetYear = "2006"
      Case "7"
        GetYear = "2007"
      Case "8"
        GetYear = "2008"
      Case "9"
        ' "9" gives 2009 and "A" continues at 2010, so the digits followed by A to D cover 2001
        ' through 2013 without a gap.
        GetYear = "2009"
      ' Every unlisted character ends here, so each call returns either a four-digit year string
      ' or "UNKNOWN". Code that turns the result into a number must handle "UNKNOWN" first.
      Case Else
        ' The result is a String in every case. GetModel_Primary forwards its Year argument to the
        ' decoders without looking at it, so an "UNKNOWN" passed there reaches a decoder as is.
        GetYear = "UNKNOWN"
    End Select
  End Function

  ''' <summary>
  ''' Hands single characters of VIN, by zero-based position, to the decoder for Make. Year passes
  ''' through unchanged. In each decoder call it comes after Body, although this method's own
  ''' signature puts it before Body, so keep that order when adding a make.
  ''' </summary>
  Private Sub GetModel_Primary(ByVal VIN As String, ByVal WMI As String, ByRef Make As String, ByRef Model As String, ByVal Year As String, ByRef Body As String, ByRef ModelIsOK As Boolean, ByRef BodyIsOK As Boolean)
    ' Copying VIN into a StringBuilder lets each character be read by index as a Char, with
    ' sbVIN(3) being the fourth character. For a VIN beginning "ABCDEFGH", sbVIN(3) is "D" and
    ' sbVIN(7) is "H".
    Dim sbVIN As New StringBuilder
    ' ModelIsOK and BodyIsOK are not reset before dispatch. For a listed make, whatever they hold
    ' afterwards comes from the decoder or from the caller.
    sbVIN.Insert(0, VIN)
    ' Option Compare Text makes the match on Make case-insensitive. Each "-MPV" value is a
    ' separate case, so "CHEV" and "CHEV-MPV" go to different decoders. The caller must already
    ' have added the suffix to Make.
    Select Case Make
      ' Arguments go in a fixed order: WMI, then the characters, then Make, Model, Body, Year and
      ' the two flags. Year is ByVal in this method, so no decoder can change the caller's Year
      ' through this call.
      Case "ACUR"
        ' Most makes receive the fourth through eighth characters, sbVIN(3) to sbVIN(7). Reading
        ' sbVIN(7) needs VIN to be at least eight characters long, so a shorter VIN throws here
        ' before any decoder runs.
        GetACUR_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' Each Case reads its characters straight from sbVIN. Nothing is stored between cases, and
      ' only the one matching Case runs per call.
      Case "AMGN"
        GetAMGN_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' Make is matched without regard to letter case, but the value passed on is the caller's
      ' string unchanged. A Make of "audi" therefore reaches GetAUDI_Primary spelled "audi", not
      ' "AUDI".
      Case "AUDI"
        GetAUDI_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' For a listed make this method assigns none of Model, Body or the flags itself, so any
      ' change to them comes through the decoder call.
      Case "BENT"
        GetBENT_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' "BMW" has three letters, and Select Case compares whole strings. "BMW" with a trailing
      ' space therefore matches nothing and falls to Case Else.
      Case "BMW"
        GetBMW_Primary(WMI,
                       sbVIN(3),
                       sbVIN(4),
                       sbVIN(5),
                       sbVIN(6),
                       sbVIN(7),
                       Make,
                       Model,
                       Body,
                       Year,
                       ModelIsOK,
                       BodyIsOK)
      ' "BUIC" is compared as a whole string, not as a prefix, so "BUIC-MPV" never lands here even
      ' though it starts with "BUIC".
      Case "BUIC"
        GetBUIC_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' The MPV case passes the same five characters in the same argument order as the plain
      ' "BUIC" case; only the decoder called differs.
      Case "BUIC-MPV"
        GetBUIC_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      ' Every decoder gets WMI exactly as the caller supplied it. This method does not compare WMI
      ' with the first three characters of VIN.
      Case "CADI"
        GetCADI_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' "CADI-MPV" must arrive with the hyphen exactly as written. "CADIMPV" or "CADI MPV" fall to
      ' Case Else and give a Model of "UNKNOWN".
      Case "CADI-MPV"
        GetCADI_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      ' Case order has no effect on results, because no two Make values here are equal even when
      ' letter case is ignored, so at most one Case can match.
      Case "CHEV"
        GetCHEV_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' "CHEV-MPV" has its own decoder, and there is no fallback between the two cases. A Make of
      ' "CHEV" goes only to GetCHEV_Primary, whatever the VIN holds.
      Case "CHEV-MPV"
        GetCHEV_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      ' sbVIN is a new local StringBuilder built on each call, so the characters passed here
      ' always come from this call's VIN.
      Case "CHRY"
        GetCHRY_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' As in the other MPV cases, the argument list matches the plain "CHRY" case position for
      ' position.
      Case "CHRY-MPV"
        GetCHRY_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      ' Like most cases, this one passes sbVIN(3) through sbVIN(7) in ascending order, so the
      ' decoder's first character parameter receives the fourth character of VIN.
      Case "DAEW"
        GetDAEW_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' Dodge also gets sbVIN(2), the third character of VIN, ahead of the usual five. Its decoder
      ' therefore takes one more parameter than the others.
      Case "DODG"
        ' With sbVIN(2) first, every following argument keeps its usual value: for a VIN beginning
        ' "ABCDEFGH" this call passes "C", then "D" through "H". Removing sbVIN(2) here would move
        ' each later character one parameter earlier in the call.
        GetDODG_Primary(WMI,
                        sbVIN(2),
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' The Dodge MPV decoder takes only the usual five characters, not the extra third one the
      ' plain Dodge decoder gets.
      Case "DODG-MPV"
        ' This call omits sbVIN(2), so its argument list lines up with the other five-character
        ' cases rather than with the "DODG" case above it.
        GetDODG_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      ' An eight-character VIN is enough for this case, since this method never reads the ninth
      ' character or any after it.
      Case "FERR"
        GetFERR_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' Only indexes 3 through 7 reach this decoder; sbVIN(0), sbVIN(1), sbVIN(2) and anything
      ' from sbVIN(8) on are not passed.
      Case "FORD"
        GetFORD_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' "GMC" is one of the three-letter Make values and must arrive without padding to match.
      Case "GMC"
        GetGMC_Primary(WMI,
                       sbVIN(3),
                       sbVIN(4),
                       sbVIN(5),
                       sbVIN(6),
                       sbVIN(7),
                       Make,
                       Model,
                       Body,
                       Year,
                       ModelIsOK,
                       BodyIsOK)
      ' Model, Body and the flags are this method's ByRef parameters. Any change the decoder makes
      ' to them through its own ByRef parameters therefore reaches this method's caller.
      Case "HOND"
        GetHOND_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' A Make of Nothing matches none of these cases, because Visual Basic compares Nothing as an
      ' empty string, so it ends in Case Else.
      Case "HUMM"
        GetHUMM_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' A new make needs a Case like this one placed before Case Else. Until it has one, that make
      ' gets a Model of "UNKNOWN" and both flags False.
      Case "HYUN"
        GetHYUN_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' The flags go last, ModelIsOK before BodyIsOK, in the same order as this method's own
      ' parameters.
      Case "INFI"
        GetINFI_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' "ISU" matches only as written; a longer string that merely starts with "ISU" falls to Case
      ' Else.
      Case "ISU"
        GetISU_Primary(WMI,
                       sbVIN(3),
                       sbVIN(4),
                       sbVIN(5),
                       sbVIN(6),
                       sbVIN(7),
                       Make,
                       Model,
                       Body,
                       Year,
                       ModelIsOK,
                       BodyIsOK)
      ' Each of the five characters goes in as its own Char argument read from the StringBuilder,
      ' not as one substring.
      Case "JAGU"
        GetJAGU_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' This method passes whatever sits in positions four to eight, spaces included, without
      ' testing the characters first.
      Case "JEEP"
        GetJEEP_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' "KIA", like "BMW", "GMC" and "ISU", is a three-letter value and is matched as the whole
      ' string.
      Case "KIA"
        GetKIA_Primary(WMI,
                       sbVIN(3),
                       sbVIN(4),
                       sbVIN(5),
                       sbVIN(6),
                       sbVIN(7),
                       Make,
                       Model,
                       Body,
                       Year,
                       ModelIsOK,
                       BodyIsOK)
      ' Each decoder's name is the Make value with "Get" before it and "_Primary" after, and
      ' "-MPV" becomes "_MPV" because a hyphen cannot appear in a name.
      Case "LAMO"
        GetLAMO_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      Case "LEXS"
        GetLEXS_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' "LINC", "LNDR" and "LEXS" all differ, so neighbouring cases here cannot catch one
      ' another's input.
      Case "LINC"
        GetLINC_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      Case "LNDR"
        GetLNDR_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' sbVIN(3) appears in almost every Case but is read once per call, because only one Case
      ' executes.
      Case "LOTU"
        GetLOTU_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      Case "MASE"
        GetMASE_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' The "MAZD" and "MAZD-MPV" cases pass identical argument lists, so the choice between them
      ' rests on the caller's Make alone.
      Case "MAZD"
        GetMAZD_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      Case "MAZD-MPV"
        GetMAZD_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      ' "MERC" and "MERZ" differ only in their last letter. A Make with that one letter changed
      ' goes to the other decoder rather than to Case Else.
      Case "MERC"
        GetMERC_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      Case "MERZ"
        GetMERZ_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' "MNNI" sits between "MERZ" and "MITS" out of alphabetical order. That placement has no
      ' effect, because each value is distinct.
      Case "MNNI"
        GetMNNI_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      Case "MITS"
        GetMITS_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' The plain and MPV cases for "MITS" read the same five positions; neither receives
      ' sbVIN(2).
      Case "MITS-MPV"
        GetMITS_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      Case "NISS"
        GetNISS_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' "NISS-MPV" reaches this decoder only if the caller has already built that exact string in
      ' Make.
      Case "NISS-MPV"
        GetNISS_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      Case "OLDS"
        GetOLDS_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' Like every MPV case, "OLDS-MPV" passes Year after Body and before the two flags.
      Case "OLDS-MPV"
        GetOLDS_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      Case "PLYM"
        GetPLYM_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' This case and "PONT-MPV" below send the same arguments; only the Make string picks the
      ' decoder.
      Case "PONT"
        GetPONT_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      Case "PONT-MPV"
        GetPONT_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      ' Like plain Dodge, Porsche also receives sbVIN(2) before the usual five characters.
      Case "PORS"
        ' This case and "DODG" are the two that send sbVIN(2). For "ABCDEFGH" it passes "C"
        ' through "H", six characters in all.
        GetPORS_Primary(WMI,
                        sbVIN(2),
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' "ROL" and "SAA" are three-letter values, and only exact matches, ignoring letter case,
      ' reach these decoders.
      Case "ROL"
        GetROL_Primary(WMI,
                       sbVIN(3),
                       sbVIN(4),
                       sbVIN(5),
                       sbVIN(6),
                       sbVIN(7),
                       Make,
                       Model,
                       Body,
                       Year,
                       ModelIsOK,
                       BodyIsOK)
      Case "SAA"
        GetSAA_Primary(WMI,
                       sbVIN(3),
                       sbVIN(4),
                       sbVIN(5),
                       sbVIN(6),
                       sbVIN(7),
                       Make,
                       Model,
                       Body,
                       Year,
                       ModelIsOK,
                       BodyIsOK)
      Case "SCIO"
        GetSCIO_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' A VIN of exactly eight characters is read in full up to sbVIN(7) without throwing in this
      ' case.
      Case "SPNR"
        GetSPNR_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      Case "STRN"
        GetSTRN_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' "STRN-MPV" follows the same five-character pattern as the plain "STRN" case above it.
      Case "STRN-MPV"
        GetSTRN_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      Case "SUBA"
        GetSUBA_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' The "SUBA" and "SUBA-MPV" cases differ only in the decoder called; the characters, Make,
      ' Model, Body, Year and flags are passed alike.
      Case "SUBA-MPV"
        GetSUBA_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      Case "SUZI"
        GetSUZI_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' "SUZI-MPV" goes to its own decoder, with no fallback to GetSUZI_Primary.
      Case "SUZI-MPV"
        GetSUZI_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      ' As in every listed case, Make is passed back into the decoder as well as being used to
      ' choose it.
      Case "TOYT"
        GetTOYT_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      Case "VOLK"
        GetVOLK_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' "VOLK-MPV" is the last MPV case, and, like every other MPV case, it has a matching plain
      ' case.
      Case "VOLK-MPV"
        GetVOLK_MPV_Primary(WMI,
                            sbVIN(3),
                            sbVIN(4),
                            sbVIN(5),
                            sbVIN(6),
                            sbVIN(7),
                            Make,
                            Model,
                            Body,
                            Year,
                            ModelIsOK,
                            BodyIsOK)
      Case "VOLV"
        ' "VOLV" is the last listed make. A Make that matches none of the values above goes on to
        ' Case Else.
        GetVOLV_Primary(WMI,
                        sbVIN(3),
                        sbVIN(4),
                        sbVIN(5),
                        sbVIN(6),
                        sbVIN(7),
                        Make,
                        Model,
                        Body,
                        Year,
                        ModelIsOK,
                        BodyIsOK)
      ' An unmatched Make never indexes sbVIN, so a short VIN does not throw on this path.
      Case Else
        ' Only Model and the two flags are set here. Make and Body keep whatever values the caller
        ' passed in.
        ModelIsOK = False
        ' BodyIsOK is set False while Body is left as passed in, so after Case Else, Body may
        ' still hold the caller's own text even though BodyIsOK is False.
        BodyIsOK = False
        ' The literal "UNKNOWN" here matches the value GetYear returns for an unlisted character,
        ' so both fields use the same marker.
        Model = "UNKNOWN"
    End Select

  End Sub

End Module
