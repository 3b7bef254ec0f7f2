' Maps an internal report key to the display name shown for that report, returning "UNKNOWN" for
' any key it does not list. All of the work is one Select Case over the key, with no shared state
' and no required call order.
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Telerik.WinControls.UI
Partial Public Class PrintManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Translates ActualReportName to its display label by comparing it against fixed string
    ''' literals. Every path through the Select Case assigns a value, so callers always get a
    ''' non-empty string back. Example: "CR_CA_REG168A_LSP" returns "REG 168A LSP", and
    ''' "CR_CA_REG999" returns "UNKNOWN".
    ''' </summary>
    Private Function GetReportFriendlyName(ActualReportName As String) As String

        ' This starting value is overwritten on every path, because every key falls either into a
        ' listed case or into Case Else, so the function never returns an empty string.
        Dim ReturnName As String = String.Empty

        ' The Case clauses are tested in order and the first match wins, so a key added twice
        ' would only ever reach its first clause. A Nothing argument compares equal to an empty
        ' string in Visual Basic, and no case lists an empty string, so both Nothing and "" reach
        ' Case Else.
        Select Case ActualReportName

            Case "CR_CA_REMOVAL_NOTICE"
                ReturnName = "NOTICE OF REMOVAL AND BILLING"

            Case "CR_CA_INF1126"
                ReturnName = "INF 1126"

            Case "CR_CA_INF70"
                ReturnName = "INF 70"

            Case "CR_CA_REG138"
                ReturnName = "REG 138"

            Case "CR_CA_REG168"
                ReturnName = "REG 168"

            ' Each "_LSP" key is its own case with its own label, so the suffix is not stripped or
            ' matched by prefix; a new "_LSP" key needs its own clause or it falls through to
            ' "UNKNOWN".
            Case "CR_CA_REG168_LSP"
                ReturnName = "REG 168 LSP"

            Case "CR_CA_REG168A"
                ReturnName = "REG 168A"

            Case "CR_CA_REG168A_LSP"
                ReturnName = "REG 168A LSP"

            Case "CR_CA_REG256"
                ReturnName = "REG 256"

            Case "CR_CA_REG256_LSP"
                ReturnName = "REG 256 LSP"

            Case "CR_CA_REG262"
                ReturnName = "REG 262"

            Case "CR_CA_REG280"
                ReturnName = "REG 280"

            Case "CR_CA_REG656"
                ReturnName = "REG 656"

            Case "CR_CA_REG659"
                ReturnName = "REG 659"

            Case "CR_CA_REG668"
                ReturnName = "REG 668"

            Case "CR_CA_REG684"
                ReturnName = "REG 684"

            Case "CR_CA_REG684_LSP"
                ReturnName = "REG 684 LSP"

            Case "CR_CA_REG686"
                ReturnName = "REG 686"

            Case "CR_CA_SWBPTOR"
                ' The label here does not follow the key's text, so a display name cannot be
                ' rebuilt from the key and must be read from this table.
                ReturnName = "WARRANTY / BUYER PROMISE"

                '====================================================
                ' RE - Impound Notice Report
                '====================================================
            Case "CR_IN_IMPOUND_NOTICE_RO"
                ' The RO, LO and BLANK variants of each notice differ only in the suffix of the
                ' label, which keeps the variants grouped together when the labels are listed side
                ' by side.
                ReturnName = "IMPOUND NOTICE - RO"

            Case "CR_IN_IMPOUND_NOTICE_LO"
                ReturnName = "IMPOUND NOTICE - LO"

            Case "CR_IN_IMPOUND_NOTICE_BLANK"
                ReturnName = "IMPOUND NOTICE - BLANK"

                '====================================================
                ' RE - Auction Notice Report
                '====================================================
            Case "CR_IN_AUCTION_NOTICE_RO"
                ReturnName = "AUCTION NOTICE - RO"

            Case "CR_IN_AUCTION_NOTICE_LO"
                ReturnName = "AUCTION NOTICE - LO"

            Case "CR_IN_AUCTION_NOTICE_BLANK"
                ReturnName = "AUCTION NOTICE - BLANK"

                '====================================================
                ' RE - Sale Certificate
                '====================================================
            Case "CR_IN_SALES_CERT"
                ReturnName = "SALES CERTIFICATE"

                '====================================================
                ' RE - Police Officer Affidavit
                '====================================================
            Case "CR_IN_OFFICER_AFFIDAVIT"
                ReturnName = "AFFIDAVIT OF POLICE OFFICER"

            ' These keys put their form number into the label after a colon, for example
            ' "CR_OR_735_6890A" becomes "NOTICE OF LIEN FORECLOSURE: 735-6890A", with the key's
            ' underscores replaced by a hyphen.
            Case "CR_OR_CPL_NFS"
                ReturnName = "CLAIM OF POSSESSORY LIEN"

            Case "CR_OR_735_271"
                ReturnName = "ABANDONED VEHICLE CERTIFICATE: 735-271"

            Case "CR_OR_735_501"
                ReturnName = "VEHICLE BILL OF SALE: 735-501"

            Case "CR_OR_735_519"
                ReturnName = "POSSESSORY LIEN FORECLOSURE: 735-519"

            Case "CR_OR_735_520"
                ReturnName = "POSSESSORY LIEN FORECLOSURE: 735-520"

            Case "CR_OR_735_6604"
                ReturnName = "POSSESSORY LIEN FORECLOSURE: 735-6604"

            Case "CR_OR_735_6605"
                ReturnName = "POSSESSORY LIEN FORECLOSURE: 735-6605"

            Case "CR_OR_735_6890"
                ReturnName = "NOTICE OF SALE OR TRANSFER: 735-6890"

            Case "CR_OR_735_6890A"
                ReturnName = "NOTICE OF LIEN FORECLOSURE: 735-6890A"

                '====================================================
                ' State of Washington
                '====================================================
            Case "CR_WA_AVR"
                ' The three AVR keys share the "AVR" stem and are told apart only by the
                ' parenthesised suffix in their labels.
                ReturnName = "AVR"
            Case "CR_WA_AVR_INFO"
                ReturnName = "AVR (INFO ONLY)"
            Case "CR_WA_AVR_INFO_LASER"
                ReturnName = "AVR (INFO / LASER)"

            Case "CR_WA_IVHR"
                ReturnName = "IMPOUNDED VEHICLE HEARING REQUEST"
            Case "CR_WA_IVHR_KING"
                ReturnName = "IMPOUNDED VEHICLE HEARING REQUEST (KING)"

            Case "CR_WA_NOCAS"
                ReturnName = "NOTICE OF CUSTODY AND SALE"

            Case "CR_WA_NOROR"
                ReturnName = "NOTICE OF RIGHT OF REDEMPTION"

            Case "CR_WA_NOVI"
                ReturnName = "NOTICE OF VEHICLE IMPOUND"

            Case "CR_WA_ROSF"
                ReturnName = "REPORT OF SURPLUS FUNDS"

            Case "CR_WA_UVIR"
                ReturnName = "UNAUTHORIZED VEHICLE IMPOUND REPORT"
            Case "CR_WA_UVIR_WOA"
                ReturnName = "UNAUTHORIZED VEHICLE IMPOUND REPORT (w/o Add.)"

            Case "CR_WA_PBSR"
                ReturnName = "BELONGINGS STORAGE REQUEST"

            Case "CR_WA_RC4M"
                ReturnName = "REDEMPTION CLAIM"

            Case "CR_WA_AVBID"
                ReturnName = "VEHICLE BID"

            ' This key carries the CR_XI prefix but sits among the CR_WA cases; since matching is
            ' on the whole string, its position in the list does not affect the result.
            Case "CR_XI_LEGAL_NOTICE"
                ReturnName = "IMPORTANT LEGAL NOTICE"

            Case "CR_WA_CO_KING_IVHR"
                ReturnName = "KING CO. HEARING REQUEST"

            Case "CR_WA_CO_KING_IVHR_BLANK"
                ReturnName = "KING CO. HEARING REQUEST - BLANK"

            Case "CR_WA_CO_KING_PPIR"
                ReturnName = "KING CO. IMPOUND REPORT"

                '====================================================
                ' Collections
                '====================================================
            Case "CR_XI_CHECK_RETURNED", "CR_XI_CHECK_RETURNED_WA"

                ' Two keys share one label here, so the plain and "_WA" versions of the
                ' check-returned notice look the same to the user.
                ReturnName = "CHECK RETURNED NOTICE (BLANK)"

            ' As with the blank version above, both the "_RO" and "_WA_RO" keys return the same
            ' label.
            Case "CR_XI_CHECK_RETURNED_RO", "CR_XI_CHECK_RETURNED_WA_RO"

                ReturnName = "CHECK RETURNED NOTICE (RO)"

            ' The same pairing applies to the collections notices: each base key and its "_WA"
            ' counterpart display one shared name.
            Case "CR_XI_COLLECTIONS", "CR_XI_COLLECTIONS_WA"

                ReturnName = "COLLECTIONS NOTICE"

            Case "CR_XI_COLLECTIONS_SRO", "CR_XI_COLLECTIONS_SRO_WA"

                ReturnName = "COLLECTIONS NOTICE (SRO)"

            Case "CR_XI_WA_SUSPENDED_INFO"

                ReturnName = "SUSPENDED LICENSE REDEMPTION INSTRUCTIONS"

            Case "CR_XI_OPTIONS"

                ReturnName = "OPTIONS NOTICE"

                '====================================================
                ' Payment Contract
                '====================================================
            Case "CR_XI_PAYMENT_CONTRACT"
                ReturnName = "PAYMENT CONTRACT"

            Case "CR_XI_PAYMENT_CONTRACT_RO"
                ReturnName = "PAYMENT CONTRACT (RO)"

            ' The receipt keys differ only in their last segment, which reappears in parentheses
            ' in the label, except that "_AN" and "_BILLING" are spelled out as full words.
            Case "CR_XI_RECEIPT_IMPOUND_AN"
                ReturnName = "RECEIPT IMPOUND (AUCTION NAME)"

            Case "CR_XI_RECEIPT_IMPOUND_BILLING"
                ReturnName = "RECEIPT IMPOUND (BILLING NAME)"

            Case "CR_XI_RECEIPT_IMPOUND_LO"
                ReturnName = "RECEIPT IMPOUND (LO)"

            Case "CR_XI_RECEIPT_IMPOUND_RN"
                ReturnName = "RECEIPT IMPOUND (RN)"

            Case "CR_XI_RECEIPT_IMPOUND_RO"
                ReturnName = "RECEIPT IMPOUND (RO)"

            Case "CR_XI_RECEIPT_IMPOUND_SO"
                ReturnName = "RECEIPT IMPOUND (SO)"

            ' Keys containing "TRANSPORT" are shown as "STANDARD TOW", so the key and its label
            ' use different words for the same report.
            Case "CR_XI_RECEIPT_TRANSPORT_BILLING"
                ReturnName = "RECEIPT STANDARD TOW (BILLING NAME)"

            Case "CR_XI_RECEIPT_TRANSPORT_RO"
                ReturnName = "RECEIPT STANDARD TOW (OWNER)"

                '====================================================
                ' Impounds Summary Reports
                '====================================================
            Case "CR_XI_SUMMARY_IMPOUND"
                ReturnName = "IMPOUND SUMMARY"

            ' "_NoFIN" is written in mixed case inside the key and must match that spelling
            ' exactly; its label reads "w/o FINANCIAL".
            Case "CR_XI_SUMMARY_IMPOUND_NoFIN"
                ReturnName = "IMPOUND SUMMARY w/o FINANCIAL"

            Case "CR_XI_SUMMARY_IMPOUND_ADVANCE"
                ReturnName = "IMPOUND SUMMARY (ADVANCE)"

                '====================================================
                ' Transfer Summary Reports
                '====================================================
            Case "CR_XI_BILLING_TRANSPORT_BILLING2"
                ReturnName = "STANDARD TOW INVOICE"

            Case "CR_XI_SUMMARY_TRANSPORT"
                ReturnName = "STANDARD TOW SUMMARY"

            Case "CR_XI_SUMMARY_TRANSPORT_NoFIN"
                ReturnName = "STANDARD TOW SUMMARY w/o FINANCIAL"

            Case "CR_XI_SUMMARY_DISPATCH"
                ReturnName = "DISPATCH SUMMARY"

            ' Each envelope key ending in "_WORA" gets the label of its base key plus " w/o RA",
            ' so these keys come in base and "_WORA" pairs.
            Case "CR_XI_ENVELOPE_BILLING_x"
                ReturnName = "ENVELOPE, to BILLING"

            Case "CR_XI_ENVELOPE_BILLING_x_WORA"
                ReturnName = "ENVELOPE, to BILLING w/o RA"

            Case "CR_XI_ENVELOPE_LO_x"
                ReturnName = "ENVELOPE, to LO"

            Case "CR_XI_ENVELOPE_LO_x_WORA"
                ReturnName = "ENVELOPE, to LO w/o RA"

            Case "CR_XI_ENVELOPE_RO_x"
                ReturnName = "ENVELOPE, to RO"

            Case "CR_XI_ENVELOPE_RO_x_WORA"
                ReturnName = "ENVELOPE, to RO w/o RA"

            Case "CR_XI_ENVELOPE_SRO_x"
                ReturnName = "ENVELOPE, to SRO"

            Case "CR_XI_ENVELOPE_SRO_x_WORA"
                ReturnName = "ENVELOPE, to SRO w/o RA"

            ' The label uses "IP" while the key uses "CM", so only this table links the two.
            Case "CR_XI_ENVELOPE_CM_x"
                ReturnName = "ENVELOPE, to IP"

            Case "CR_XI_ENVELOPE_CM_x_WORA"
                ReturnName = "ENVELOPE, to IP w/o RA"

            Case "CR_XI_SEPARATOR"
                ReturnName = "SEPARATOR"

            Case Else

                ' Any key not listed, including Nothing and the empty string, returns this fixed
                ' text rather than raising an error, so callers cannot tell a missing entry from a
                ' report whose name really is "UNKNOWN".
                ReturnName = "UNKNOWN"

        End Select

        ' A single exit point returns whatever the Select Case assigned.
        Return ReturnName

    End Function

End Class
