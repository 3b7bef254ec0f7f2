' Turns a VIN and a short make code into a model name by handing five VIN characters to a per-make
' decoder that writes Model back through its ByRef argument. Option Compare Text makes the Select
' Case match make codes without regard to case, so "hond" and "HOND" both reach the same decoder.
' The Subaru, Volkswagen and Volvo decoders also receive Year.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Text
Imports Telerik.WinControls.UI

Partial Module TowAdminGlobal_Alt

#Region "Private Methods"


    ''' <summary>
    ''' Make is read only as the selector and is not changed here. Model is written either by the
    ''' chosen decoder or by the Case Else branch. Year is passed on to three decoders and is never
    ''' set here.
    ''' </summary>
    Private Sub GetModel_Secondary(ByVal VIN As String, ByRef Make As String, ByRef Model As String, ByRef Year As String)

        ' The StringBuilder is used only for its Chars indexer, so each decoder argument is a
        ' single Char rather than a substring.
        Dim vinPiece As New System.Text.StringBuilder
        vinPiece.Insert(0, VIN)

        ' Each case indexes positions 3 through 7 (zero-based), the fourth to eighth VIN
        ' characters. For VIN "123ABCDEFGH" the decoder gets 'A', 'B', 'C', 'D', 'E'. A VIN
        ' shorter than eight characters makes the indexing throw before any decoder runs, but only
        ' when Make matches a case.
        Select Case Make

            Case "ACUR"
                GetAcura_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "AUDI"
                GetAudi_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "BMW"
                GetBMW_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "BUIC"
                GetBuick_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "CADI"
                GetCadillac_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "CHEV"
                GetChevy_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "CHRY"
                GetChrysler_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "DAEW"
                GetDaewoo_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "DODG"
                GetDodge_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "FORD"
                GetFord_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            ' Some keys are three letters, such as "GEO", "GMC", "KIA", "BMW" and "SAA". Make must
            ' equal the key exactly apart from case, so a four-letter code like "SAAB" falls
            ' through to Case Else.
            Case "GEO"
                GetGEO_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "GMC"
                GetGMC_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "HOND"
                GetHonda_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "HYUN"
                GetHyundai_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "INFI"
                GetInfiniti_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "ISUZ"
                GetIsuzu_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "JAGU"
                GetJaguar_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "JEEP"
                GetJeep_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "KIA"
                GetKIA_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "LINC"
                GetLincoln_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "LEXU"
                GetLexus_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "MAZD"
                GetMazda_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "MERC"
                GetMercury_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "MERZ"
                GetMercedes_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "MITS"
                GetMitsubishi_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "NISS"
                GetNissan_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "OLDS"
                GetOldsmobile_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "PEUG"
                GetPeugot_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "PLYM"
                GetPlymouth_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "PONT"
                GetPontiac_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "PORS"
                GetPorsche_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "SAA"
                GetSAAB_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "STRN"
                GetSaturn_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            ' Besides the Volkswagen and Volvo branches, this is the only one that also passes
            ' Year. The decoder takes it as its sixth argument, ahead of Model.
            Case "SUBA"
                GetSubaru_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Year, Model)

            Case "SUZI"
                GetSuzuki_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "TOYT"
                GetToyota_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Model)

            Case "VOLK"
                GetVolkswagon_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Year, Model)

            Case "VOLV"
                GetVolvo_Secondary(vinPiece(3), vinPiece(4), vinPiece(5), vinPiece(6), vinPiece(7), Year, Model)

            ' An unmatched make code never touches the VIN, so even an empty or short VIN yields
            ' "UNKNOWN" here without an exception.
            Case Else
                Model = "UNKNOWN"

        End Select

    End Sub


#End Region


End Module
