' Maps a report label chosen by the user to the two names the print code works with: the report
' file name, usually ending in .rpt, and the bare report name. GetReportName is a lookup over a
' fixed set of labels. It writes both results through its ByRef parameters and returns True on a
' match and False otherwise, so callers should test the return value before using either output.
' For four notice labels the result also depends on the form's StateName, and a value of "WA"
' selects a separate layout.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI

Partial Public Class PrintManager
    Inherits Form

    ''' <summary>
    ''' Looks up FriendlyReportName and fills ActualReportNameRPT with the file to load and
    ''' ActualReportName with the bare name. For example, "REG 168 LSP" yields
    ''' "CR_CA_REG168_LSP.rpt" and "CR_CA_REG168_LSP" and returns True. Both outputs are ByRef, so
    ''' on an unknown label the caller's variables keep whatever they held before the call, which
    ''' may be stale names from an earlier lookup.
    ''' </summary>
    Private Function GetReportName(ByRef ActualReportName As String, ByRef ActualReportNameRPT As String, ByVal FriendlyReportName As String) As Boolean

        ' Assigning to the function name sets the return value without leaving the function, so
        ' True stands for every matched label and only the Case Else branch below replaces it with
        ' False.
        GetReportName = True
        ' Each Case is an exact string comparison against the whole label, so spacing, punctuation
        ' and wording must match the caller's text exactly. A label that differs even slightly,
        ' such as "REG168" without the space, falls through to Case Else. If a label is ever
        ' listed twice, only its first Case runs and the later one can never be reached.
        Select Case FriendlyReportName
            ' Most entries follow one rule: the bare name is the file name without its ".rpt"
            ' extension. The two PDF_ entries and DMVREPORT further down are the exceptions, so
            ' code that rebuilds one name from the other must allow for them.
            Case "NOTICE OF REMOVAL AND BILLING"
                ActualReportNameRPT = "CR_CA_REMOVAL_NOTICE.rpt"
                ActualReportName = "CR_CA_REMOVAL_NOTICE"

            Case "INF 1126"
                ActualReportNameRPT = "CR_CA_INF1126.rpt"
                ActualReportName = "CR_CA_INF1126"

            Case "INF 70"
                ActualReportNameRPT = "CR_CA_INF70.rpt"
                ActualReportName = "CR_CA_INF70"

            Case "REG 138"
                ActualReportNameRPT = "CR_CA_REG138.rpt"
                ActualReportName = "CR_CA_REG138"

            Case "REG 168"
                ActualReportNameRPT = "CR_CA_REG168.rpt"
                ActualReportName = "CR_CA_REG168"

            ' Each LSP label is its own entry that maps to a separate file with an _LSP suffix,
            ' for example "REG 168 LSP" to "CR_CA_REG168_LSP.rpt". It does not share a report with
            ' "REG 168".
            Case "REG 168 LSP"
                ActualReportNameRPT = "CR_CA_REG168_LSP.rpt"
                ActualReportName = "CR_CA_REG168_LSP"

            Case "REG 168A"
                ActualReportNameRPT = "CR_CA_REG168A.rpt"
                ActualReportName = "CR_CA_REG168A"

            Case "REG 168A LSP"
                ActualReportNameRPT = "CR_CA_REG168A_LSP.rpt"
                ActualReportName = "CR_CA_REG168A_LSP"

            Case "REG 256"
                ActualReportNameRPT = "CR_CA_REG256.rpt"
                ActualReportName = "CR_CA_REG256"

            Case "REG 256 LSP"
                ActualReportNameRPT = "CR_CA_REG256_LSP.rpt"
                ActualReportName = "CR_CA_REG256_LSP"

            Case "REG 262"
                ActualReportNameRPT = "CR_CA_REG262.rpt"
                ActualReportName = "CR_CA_REG262"

            Case "REG 280"
                ActualReportNameRPT = "CR_CA_REG280.rpt"
                ActualReportName = "CR_CA_REG280"

            Case "REG 656"
                ActualReportNameRPT = "CR_CA_REG656.rpt"
                ActualReportName = "CR_CA_REG656"

            Case "REG 659"
                ActualReportNameRPT = "CR_CA_REG659.rpt"
                ActualReportName = "CR_CA_REG659"

            Case "REG 668"
                ActualReportNameRPT = "CR_CA_REG668.rpt"
                ActualReportName = "CR_CA_REG668"

            Case "REG 684"
                ActualReportNameRPT = "CR_CA_REG684.rpt"
                ActualReportName = "CR_CA_REG684"

            Case "REG 684 LSP"
                ActualReportNameRPT = "CR_CA_REG684_LSP.rpt"
                ActualReportName = "CR_CA_REG684_LSP"

            Case "REG 686"
                ActualReportNameRPT = "CR_CA_REG686.rpt"
                ActualReportName = "CR_CA_REG686"

            Case "WARRANTY / BUYER PROMISE"
                ActualReportNameRPT = "CR_CA_SWBPTOR.rpt"
                ActualReportName = "CR_CA_SWBPTOR"

            ' The RO, LO and BLANK labels for impound and auction notices each load a different
            ' report file. Adding another variant therefore needs both a new Case here and a
            ' matching report file.
            Case "IMPOUND NOTICE - RO"
                ActualReportNameRPT = "CR_IN_IMPOUND_NOTICE_RO.rpt"
                ActualReportName = "CR_IN_IMPOUND_NOTICE_RO"

            Case "IMPOUND NOTICE - LO"
                ActualReportNameRPT = "CR_IN_IMPOUND_NOTICE_LO.rpt"
                ActualReportName = "CR_IN_IMPOUND_NOTICE_LO"

            Case "IMPOUND NOTICE - BLANK"
                ActualReportNameRPT = "CR_IN_IMPOUND_NOTICE_BLANK.rpt"
                ActualReportName = "CR_IN_IMPOUND_NOTICE_BLANK"

            Case "AUCTION NOTICE - RO"
                ActualReportNameRPT = "CR_IN_AUCTION_NOTICE_RO.rpt"
                ActualReportName = "CR_IN_AUCTION_NOTICE_RO"

            Case "AUCTION NOTICE - LO"
                ActualReportNameRPT = "CR_IN_AUCTION_NOTICE_LO.rpt"
                ActualReportName = "CR_IN_AUCTION_NOTICE_LO"

            Case "AUCTION NOTICE - BLANK"
                ActualReportNameRPT = "CR_IN_AUCTION_NOTICE_BLANK.rpt"
                ActualReportName = "CR_IN_AUCTION_NOTICE_BLANK"

            Case "SALES CERTIFICATE"
                ActualReportNameRPT = "CR_IN_SALES_CERT.rpt"
                ActualReportName = "CR_IN_SALES_CERT"

            Case "AFFIDAVIT OF POLICE OFFICER"
                ActualReportNameRPT = "CR_IN_OFFICER_AFFIDAVIT.rpt"
                ActualReportName = "CR_IN_OFFICER_AFFIDAVIT"

            ' In these labels the form number follows a colon and a space, and the file name
            ' carries the same number with an underscore. For example, "…: 735-6890A" maps to
            ' "CR_OR_735_6890A.rpt".
            Case "CLAIM OF POSSESSORY LIEN"
                ActualReportNameRPT = "CR_OR_CPL_NFS.rpt"
                ActualReportName = "CR_OR_CPL_NFS"

            Case "POSSESSORY LIEN FORECLOSURE: 735-520"
                ActualReportNameRPT = "CR_OR_735_520.rpt"
                ActualReportName = "CR_OR_735_520"

            Case "POSSESSORY LIEN FORECLOSURE: 735-6605"
                ActualReportNameRPT = "CR_OR_735_6605.rpt"
                ActualReportName = "CR_OR_735_6605"

            Case "POSSESSORY LIEN FORECLOSURE: 735-519"
                ActualReportNameRPT = "CR_OR_735_519.rpt"
                ActualReportName = "CR_OR_735_519"

            Case "POSSESSORY LIEN FORECLOSURE: 735-6604"
                ActualReportNameRPT = "CR_OR_735_6604.rpt"
                ActualReportName = "CR_OR_735_6604"

            Case "NOTICE OF SALE OR TRANSFER: 735-6890"
                ActualReportNameRPT = "CR_OR_735_6890.rpt"
                ActualReportName = "CR_OR_735_6890"

            Case "NOTICE OF LIEN FORECLOSURE: 735-6890A"
                ActualReportNameRPT = "CR_OR_735_6890A.rpt"
                ActualReportName = "CR_OR_735_6890A"

            Case "VEHICLE BILL OF SALE: 735-501"
                ActualReportNameRPT = "CR_OR_735_501.rpt"
                ActualReportName = "CR_OR_735_501"

            Case "ABANDONED VEHICLE CERTIFICATE: 735-271"
                ActualReportNameRPT = "CR_OR_735_271.rpt"
                ActualReportName = "CR_OR_735_271"

            ' The four AVR labels differ only in their parenthesised suffix. Each suffix selects a
            ' distinct file, so "AVR (INFO ONLY)" and "AVR (INFO / LASER)" must not be merged.
            Case "AVR"
                ActualReportNameRPT = "CR_WA_AVR.rpt"
                ActualReportName = "CR_WA_AVR"

            Case "AVR NO LIEN"
                ActualReportNameRPT = "CR_WA_AVR_NOLIEN.rpt"
                ActualReportName = "CR_WA_AVR_NOLIEN"

            Case "AVR (INFO ONLY)"
                ActualReportNameRPT = "CR_WA_AVR_INFO.rpt"
                ActualReportName = "CR_WA_AVR_INFO"

            Case "AVR (INFO / LASER)"
                ActualReportNameRPT = "CR_WA_AVR_INFO_LASER.rpt"
                ActualReportName = "CR_WA_AVR_INFO_LASER"

            Case "IMPOUNDED VEHICLE HEARING REQUEST"
                ActualReportNameRPT = "CR_WA_IVHR.rpt"
                ActualReportName = "CR_WA_IVHR"

            Case "IMPOUNDED VEHICLE HEARING REQUEST (KING)"
                ActualReportNameRPT = "CR_WA_IVHR_KING.rpt"
                ActualReportName = "CR_WA_IVHR_KING"

            Case "NOTICE OF CUSTODY AND SALE"
                ActualReportNameRPT = "CR_WA_NOCAS.rpt"
                ActualReportName = "CR_WA_NOCAS"

            Case "NOTICE OF RIGHT OF REDEMPTION"
                ActualReportNameRPT = "CR_WA_NOROR.rpt"
                ActualReportName = "CR_WA_NOROR"

            Case "NOTICE OF VEHICLE IMPOUND"
                ActualReportNameRPT = "CR_WA_NOVI.rpt"
                ActualReportName = "CR_WA_NOVI"

            Case "REPORT OF SURPLUS FUNDS"
                ActualReportNameRPT = "CR_WA_ROSF.rpt"
                ActualReportName = "CR_WA_ROSF"

            Case "UNAUTHORIZED VEHICLE IMPOUND REPORT"
                ActualReportNameRPT = "CR_WA_UVIR.rpt"
                ActualReportName = "CR_WA_UVIR"

            Case "UNAUTHORIZED VEHICLE IMPOUND REPORT (w/o Add.)"
                ActualReportNameRPT = "CR_WA_UVIR_WOA.rpt"
                ActualReportName = "CR_WA_UVIR_WOA"

            Case "VEHICLE BID"
                ActualReportNameRPT = "CR_WA_AVBID.rpt"
                ActualReportName = "CR_WA_AVBID"

            ' This label loads the same report as "IMPORTANT LEGAL NOTICE TO RO" further down. A
            ' change to CR_XI_LEGAL_NOTICE affects both labels.
            Case "IMPORTANT LEGAL NOTICE"
                ActualReportNameRPT = "CR_XI_LEGAL_NOTICE.rpt"
                ActualReportName = "CR_XI_LEGAL_NOTICE"

            Case "KING CO. HEARING REQUEST"
                ActualReportNameRPT = "CR_WA_CO_KING_IVHR.rpt"
                ActualReportName = "CR_WA_CO_KING_IVHR"

            Case "KING CO. HEARING REQUEST - BLANK"
                ActualReportNameRPT = "CR_WA_CO_KING_IVHR_BLANK.rpt"
                ActualReportName = "CR_WA_CO_KING_IVHR_BLANK"

            Case "KING CO. IMPOUND REPORT"
                ActualReportNameRPT = "CR_WA_CO_KING_PPIR.rpt"
                ActualReportName = "CR_WA_CO_KING_PPIR"

            ' Here the file name and the bare name do not match. The file is
            ' "PDF_WA_DLR430505_R0719.rpt" while the bare name is "CR_WA_PBSR", so one cannot be
            ' derived from the other.
            Case "BELONGINGS STORAGE REQUEST"
                ActualReportNameRPT = "PDF_WA_DLR430505_R0719.rpt"
                ActualReportName = "CR_WA_PBSR"

            ' Same split as the entry above. "PDF_WA_DLR430539_R0717.rpt" is loaded, but the bare
            ' name returned is "CR_WA_RC4M".
            Case "REDEMPTION CLAIM"
                ActualReportNameRPT = "PDF_WA_DLR430539_R0717.rpt"
                ActualReportName = "CR_WA_RC4M"

            ' StateName is read at call time, so the result for this label depends on the form's
            ' state when the lookup runs. With StateName "WA" this gives
            ' "CR_XI_CHECK_RETURNED_WA.rpt"; with any other value it gives
            ' "CR_XI_CHECK_RETURNED.rpt".
            Case "CHECK RETURNED NOTICE (BLANK)"
                Select Case StateName
                    Case "WA"
                        ActualReportNameRPT = "CR_XI_CHECK_RETURNED_WA.rpt"
                        ActualReportName = "CR_XI_CHECK_RETURNED_WA"
                    ' Case Else covers every StateName other than exactly "WA", including an empty
                    ' string. Those values all receive the general layout rather than a failed
                    ' lookup, and the function still returns True.
                    Case Else
                        ActualReportNameRPT = "CR_XI_CHECK_RETURNED.rpt"
                        ActualReportName = "CR_XI_CHECK_RETURNED"
                End Select

            ' Same StateName rule as the blank notice. A "WA" value appends _WA before the _RO
            ' suffix, giving "CR_XI_CHECK_RETURNED_WA_RO".
            Case "CHECK RETURNED NOTICE (RO)"
                Select Case StateName
                    Case "WA"
                        ActualReportNameRPT = "CR_XI_CHECK_RETURNED_WA_RO.rpt"
                        ActualReportName = "CR_XI_CHECK_RETURNED_WA_RO"
                    Case Else
                        ActualReportNameRPT = "CR_XI_CHECK_RETURNED_RO.rpt"
                        ActualReportName = "CR_XI_CHECK_RETURNED_RO"
                End Select

            ' For "COLLECTIONS NOTICE", a StateName of "WA" yields "CR_XI_COLLECTIONS_WA.rpt" and
            ' any other value yields "CR_XI_COLLECTIONS.rpt". In both cases the bare name is the
            ' file name without ".rpt".
            Case "COLLECTIONS NOTICE"
                Select Case StateName
                    Case "WA"
                        ActualReportNameRPT = "CR_XI_COLLECTIONS_WA.rpt"
                        ActualReportName = "CR_XI_COLLECTIONS_WA"
                    Case Else
                        ActualReportNameRPT = "CR_XI_COLLECTIONS.rpt"
                        ActualReportName = "CR_XI_COLLECTIONS"
                End Select

            ' Here the _WA suffix comes after _SRO ("CR_XI_COLLECTIONS_SRO_WA"), which is the
            ' reverse of the order used in the check-returned RO entry above. Names built by
            ' pattern elsewhere need to follow each entry as written.
            Case "COLLECTIONS NOTICE (SRO)"
                Select Case StateName
                    Case "WA"
                        ActualReportNameRPT = "CR_XI_COLLECTIONS_SRO_WA.rpt"
                        ActualReportName = "CR_XI_COLLECTIONS_SRO_WA"
                    Case Else
                        ActualReportNameRPT = "CR_XI_COLLECTIONS_SRO.rpt"
                        ActualReportName = "CR_XI_COLLECTIONS_SRO"
                End Select

            ' This label maps to the same file and bare name as "IMPORTANT LEGAL NOTICE". Choosing
            ' either label therefore prints the same report.
            Case "IMPORTANT LEGAL NOTICE TO RO"
                ActualReportNameRPT = "CR_XI_LEGAL_NOTICE.rpt"
                ActualReportName = "CR_XI_LEGAL_NOTICE"

            Case "SUSPENDED LICENSE REDEMPTION INSTRUCTIONS"
                ActualReportNameRPT = "CR_XI_WA_SUSPENDED_INFO.rpt"
                ActualReportName = "CR_XI_WA_SUSPENDED_INFO"

            Case "OPTIONS NOTICE"
                ActualReportNameRPT = "CR_XI_OPTIONS.rpt"
                ActualReportName = "CR_XI_OPTIONS"

            Case "PAYMENT CONTRACT"
                ActualReportNameRPT = "CR_XI_PAYMENT_CONTRACT.rpt"
                ActualReportName = "CR_XI_PAYMENT_CONTRACT"

            Case "PAYMENT CONTRACT (RO)"
                ActualReportNameRPT = "CR_XI_PAYMENT_CONTRACT_RO.rpt"
                ActualReportName = "CR_XI_PAYMENT_CONTRACT_RO"

            ' Each receipt label maps to its own file, with the parenthesised suffix becoming the
            ' file suffix. The exception is BILLING NAME, which becomes _BILLING rather than an
            ' abbreviation.
            Case "RECEIPT IMPOUND (AUCTION NAME)"
                ActualReportNameRPT = "CR_XI_RECEIPT_IMPOUND_AN.rpt"
                ActualReportName = "CR_XI_RECEIPT_IMPOUND_AN"

            Case "RECEIPT IMPOUND (BILLING NAME)"
                ActualReportNameRPT = "CR_XI_RECEIPT_IMPOUND_BILLING.rpt"
                ActualReportName = "CR_XI_RECEIPT_IMPOUND_BILLING"

            Case "RECEIPT IMPOUND (LO)"
                ActualReportNameRPT = "CR_XI_RECEIPT_IMPOUND_LO.rpt"
                ActualReportName = "CR_XI_RECEIPT_IMPOUND_LO"

            Case "RECEIPT IMPOUND (RN)"
                ActualReportNameRPT = "CR_XI_RECEIPT_IMPOUND_RN.rpt"
                ActualReportName = "CR_XI_RECEIPT_IMPOUND_RN"

            Case "RECEIPT IMPOUND (RO)"
                ActualReportNameRPT = "CR_XI_RECEIPT_IMPOUND_RO.rpt"
                ActualReportName = "CR_XI_RECEIPT_IMPOUND_RO"

            Case "RECEIPT IMPOUND (SO)"
                ActualReportNameRPT = "CR_XI_RECEIPT_IMPOUND_SO.rpt"
                ActualReportName = "CR_XI_RECEIPT_IMPOUND_SO"

            ' The standard-tow receipts use TRANSPORT in their file names, and "(OWNER)" maps to
            ' the _RO suffix, so the label text and the file name do not share the same words.
            Case "RECEIPT STANDARD TOW (BILLING NAME)"
                ActualReportNameRPT = "CR_XI_RECEIPT_TRANSPORT_BILLING.rpt"
                ActualReportName = "CR_XI_RECEIPT_TRANSPORT_BILLING"

            Case "RECEIPT STANDARD TOW (OWNER)"
                ActualReportNameRPT = "CR_XI_RECEIPT_TRANSPORT_RO.rpt"
                ActualReportName = "CR_XI_RECEIPT_TRANSPORT_RO"

            Case "IMPOUND SUMMARY"
                ActualReportNameRPT = "CR_XI_SUMMARY_IMPOUND.rpt"
                ActualReportName = "CR_XI_SUMMARY_IMPOUND"

            Case "IMPOUND SUMMARY w/o FINANCIAL"
                ActualReportNameRPT = "CR_XI_SUMMARY_IMPOUND_NoFIN.rpt"
                ActualReportName = "CR_XI_SUMMARY_IMPOUND_NoFIN"

            Case "IMPOUND SUMMARY (ADVANCE)"
                ActualReportNameRPT = "CR_XI_SUMMARY_IMPOUND_ADVANCE.rpt"
                ActualReportName = "CR_XI_SUMMARY_IMPOUND_ADVANCE"

            ' The invoice label maps to the file ending in BILLING2. No label in this lookup maps
            ' to a plain BILLING transport file.
            Case "STANDARD TOW INVOICE"
                ActualReportNameRPT = "CR_XI_BILLING_TRANSPORT_BILLING2.rpt"
                ActualReportName = "CR_XI_BILLING_TRANSPORT_BILLING2"

            Case "STANDARD TOW SUMMARY"
                ActualReportNameRPT = "CR_XI_SUMMARY_TRANSPORT.rpt"
                ActualReportName = "CR_XI_SUMMARY_TRANSPORT"

            Case "STANDARD TOW SUMMARY w/o FINANCIAL"
                ActualReportNameRPT = "CR_XI_SUMMARY_TRANSPORT_NoFIN.rpt"
                ActualReportName = "CR_XI_SUMMARY_TRANSPORT_NoFIN"

            Case "DISPATCH SUMMARY"
                ActualReportNameRPT = "CR_XI_SUMMARY_DISPATCH.rpt"
                ActualReportName = "CR_XI_SUMMARY_DISPATCH"

            ' Each envelope recipient has two entries, one with and one without the "w/o RA" text.
            ' The second maps to the same file name with a _WORA suffix, for example "ENVELOPE, to
            ' RO w/o RA" to "CR_XI_ENVELOPE_RO_x_WORA.rpt".
            Case "ENVELOPE, to BILLING"
                ActualReportNameRPT = "CR_XI_ENVELOPE_BILLING_x.rpt"
                ActualReportName = "CR_XI_ENVELOPE_BILLING_x"

            Case "ENVELOPE, to BILLING w/o RA"
                ActualReportNameRPT = "CR_XI_ENVELOPE_BILLING_x_WORA.rpt"
                ActualReportName = "CR_XI_ENVELOPE_BILLING_x_WORA"

            Case "ENVELOPE, to LO"
                ActualReportNameRPT = "CR_XI_ENVELOPE_LO_x.rpt"
                ActualReportName = "CR_XI_ENVELOPE_LO_x"

            Case "ENVELOPE, to LO w/o RA"
                ActualReportNameRPT = "CR_XI_ENVELOPE_LO_x_WORA.rpt"
                ActualReportName = "CR_XI_ENVELOPE_LO_x_WORA"

            Case "ENVELOPE, to RO"
                ActualReportNameRPT = "CR_XI_ENVELOPE_RO_x.rpt"
                ActualReportName = "CR_XI_ENVELOPE_RO_x"

            Case "ENVELOPE, to RO w/o RA"
                ActualReportNameRPT = "CR_XI_ENVELOPE_RO_x_WORA.rpt"
                ActualReportName = "CR_XI_ENVELOPE_RO_x_WORA"

            Case "ENVELOPE, to SRO"
                ActualReportNameRPT = "CR_XI_ENVELOPE_SRO_x.rpt"
                ActualReportName = "CR_XI_ENVELOPE_SRO_x"

            Case "ENVELOPE, to SRO w/o RA"
                ActualReportNameRPT = "CR_XI_ENVELOPE_SRO_x_WORA.rpt"
                ActualReportName = "CR_XI_ENVELOPE_SRO_x_WORA"

            ' "SEPARATOR" is matched like any other label and loads its own report file.
            Case "SEPARATOR"
                ActualReportNameRPT = "CR_XI_SEPARATOR.rpt"
                ActualReportName = "CR_XI_SEPARATOR"

            ' DMVREPORT is the only entry whose file output has no ".rpt" extension; both outputs
            ' are the bare text "DMVREPORT". Code that opens ActualReportNameRPT as a file path
            ' will get this extensionless value for this label.
            Case "DMVREPORT"
                ActualReportNameRPT = "DMVREPORT"
                ActualReportName = "DMVREPORT"


            ' Any label not listed above ends up here, including an empty string. Neither ByRef
            ' output is written in this branch.
            Case Else
                ' False is the only signal of an unknown label. Callers that ignore the return
                ' value will go on to use whatever values the two output variables already held.
                GetReportName = False

        End Select
    End Function
End Class
