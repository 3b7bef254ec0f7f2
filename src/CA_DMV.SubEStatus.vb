' Translates a pair of DMV condition and status codes from a vehicle record into a readable reason
' string, and reports through a ByRef flag whether that pair counts as a stop. The two codes are
' joined with a pipe into one key, and a single Select Case compares that key against fixed
' literals, so each recognized pair maps to exactly one message. Codes "05" and "06" are the only
' condition codes that set the flag to True, whether or not their status is recognized. An
' unrecognized pair under any other condition code comes back as its own joined key rather than as
' text, so the result is non-empty for every pair except "00|00".
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports TowAdmin.DataPlusService
Imports Telerik.WinControls.Data
Imports TowAdmin.Controller
Imports TowAdmin.MiscFN
Imports Telerik.WinControls.UI
Imports Telerik.WinControls

Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The function is Private to the CA_DMV form, so only code in the form's partial class files
    ''' can call it. The caller passes IsDMVStopped ByRef and reads it after the call. Every return
    ''' path assigns it before returning, so whatever value it held before the call never survives.
    ''' The return value is a description, the empty string for "00|00", or the raw "cond|status"
    ''' key when nothing matches.
    ''' </summary>
    Private Function SubEStatus(ByVal MyCondCode As String, ByVal MyStatusCode As String,
                    ByRef IsDMVStopped As Boolean) As String

        ' An empty status is normalized to "00" so that codes sent without a status still hit the
        ' "xx|00" entries. For example, condition "23" with status "" builds "23|00" and returns
        ' the name/address message. VB string equality treats Nothing as equal to "", so a Nothing
        ' status is normalized the same way. Other forms such as "0" or " 00" are not trimmed or
        ' padded and will not match.
        If MyStatusCode = "" Then
            MyStatusCode = "00"
        End If
        ' The pipe separator keeps the two codes apart inside one key, so a Select Case over a
        ' single string can match the exact pair. Matching is literal string equality, so both
        ' codes must arrive in the same width and characters as the cases, which use two digits
        ' for every condition code.
        Select Case MyCondCode & "|" & MyStatusCode 'get reason 
            ' "00|00" is the only pair that returns an empty string. A caller can use that empty
            ' result to tell "no condition" apart from both described and unrecognized codes.
            Case "00|00" : IsDMVStopped = False : Return ""
            ' Conditions "01" through "04" are listed only with status "00", apart from "03|01".
            ' Any other status under them falls to Case Else and returns the raw key.
            Case "01|00" : IsDMVStopped = False : Return "JUNK"
            Case "02|00" : IsDMVStopped = False : Return "SUBPLATE"
            Case "03|00" : IsDMVStopped = False : Return "Surrender of Title"
            Case "03|01" : IsDMVStopped = False : Return "Vehicle Registered out of State. Title may or may not have been surrendered"
            Case "04|00" : IsDMVStopped = False : Return "Cancellation or Withdrawn from Service"
            ' Every case under condition "05" sets the flag True. The status after the pipe only
            ' picks the more specific wording that follows "VLT Stop --".
            Case "05|" : IsDMVStopped = True : Return "VLT Stop"
            Case "05|01" : IsDMVStopped = True : Return "VLT Stop -- Honor Nothing Prior To"
            Case "05|02" : IsDMVStopped = True : Return "VLT Stop -- Do Not Honor Certificates Issued a Specific Date"
            Case "05|03" : IsDMVStopped = True : Return "VLT Stop -- Pot Update in Question"
            Case "05|23" : IsDMVStopped = True : Return "VLT Stop -- Ship Nothing in File"
            Case "05|28" : IsDMVStopped = True : Return "VLT Stop -- Unmatched Certificates"
            Case "05|38" : IsDMVStopped = True : Return "VLT Stop -- Vessel Lien Sale - $1500.00 or under"
            Case "05|39" : IsDMVStopped = True : Return "VLT Stop -- Vessel Lien Sale - over $1500.00"
            Case "05|40" : IsDMVStopped = True : Return "VLT Stop -- Plates Surrendered for Export"
            Case "05|41" : IsDMVStopped = True : Return "VLT Stop -- Route to Reg. Compliance IAC Unit"
            Case "05|51" : IsDMVStopped = True : Return "VLT Stop -- Invalid Title (Ownership Certificate)"
            Case "05|52" : IsDMVStopped = True : Return "VLT Stop -- Jeopardy Seizure"
            Case "05|53" : IsDMVStopped = True : Return "VLT Stop -- Correspondence"
            Case "05|54" : IsDMVStopped = True : Return "VLT Stop -- Correction in VLF class, Weight, Axles"
            Case "05|55" : IsDMVStopped = True : Return "VLT Stop -- Dishonored Check - Check # must appear as follows:"
            Case "05|56" : IsDMVStopped = True : Return "VLT Stop -- Notice of Nonpayment (VC5911)"
            Case "05|57" : IsDMVStopped = True : Return "VLT Stop -- Lien Sale Denial"
            Case "05|58" : IsDMVStopped = True : Return "VLT Stop -- Invalid Lien Sale Notice"
            Case "05|59" : IsDMVStopped = True : Return "VLT Stop -- Registration Not Currently Paid (paid by dishonored check)"
            Case "05|60" : IsDMVStopped = True : Return "VLT Stop -- Urgent Referral"
            Case "05|61" : IsDMVStopped = True : Return "VLT Stop -- Expiration Year May Be Incorrect Fee Paid with Dishonored Check (FIRST DC LETTER SENT)"
            Case "05|62" : IsDMVStopped = True : Return "VLT Stop -- Registration Revoked. Collect $ for DC (SECOND DC LETTER SENT)"
            Case "05|63" : IsDMVStopped = True : Return "VLT Stop -- Registration Revoked. Collect $ for DC (SEIZURE AND SALE)"
            Case "05|64" : IsDMVStopped = True : Return "VLT Stop -- Registration Revoked. Collect $ for DC (RELIEF OF ACCOUNTABILITY)"
            Case "05|65" : IsDMVStopped = True : Return "VLT Stop -- Dealer Stop"
            Case "05|66" : IsDMVStopped = True : Return "VLT Stop -- Expiration Year May Be Incorrect. Collect $ for DC (DC PARTIAL PAYMENT)"
            Case "05|70" : IsDMVStopped = True : Return "VLT Stop -- Obsolete DP/DV Plate - Process Suspense to Appropriate RPU"
            Case "05|72" : IsDMVStopped = True : Return "VLT Stop -- FR Proof Required for Renewel, Supense renewal to or transfer to RAS"
            Case "05|74" : IsDMVStopped = True : Return "VLT Stop -- Registration Revoked, Counterfeit Smog"
            Case "05|78" : IsDMVStopped = True : Return "VLT Stop -- Registration Suspended 16503 VC"
            Case "05|86" : IsDMVStopped = True : Return "VLT Stop -- Registration Compliance Stop"
            Case "05|87" : IsDMVStopped = True : Return "VLT Stop -- Notice of Violation (Form INV. 10)"
            Case "05|88" : IsDMVStopped = True : Return "VLT Stop -- Notice to Appear (form INV 111)"
            Case "05|89" : IsDMVStopped = True : Return "VLT Stop -- Direct Import (Grew Market) Vehicle"
            Case "05|90" : IsDMVStopped = True : Return "VLT Stop -- Registration Refused 49 State Vehicle"
            ' Condition "06" pairs carry single-letter status codes (A, D, F, W) rather than two
            ' digits. All of them set the flag True, the same as "05".
            Case "06|" : IsDMVStopped = True : Return "DOJ Stop- Stolen Vehicle"
            Case "06|A" : IsDMVStopped = True : Return "DOJ Stop -- Armed/Dangerous"
            Case "06|D" : IsDMVStopped = True : Return "DOJ Stop -- DOJ Stolen"
            Case "06|F" : IsDMVStopped = True : Return "DOJ Stop -- Felony Vehicle"
            Case "06|W" : IsDMVStopped = True : Return "DOJ Stop -- Wanted"
            ' From here to the end of the listed cases, every pair sets the flag False, so only
            ' the wording differs between these informational conditions.
            Case "07|00" : IsDMVStopped = False : Return "Reregistration (Special Plate Series)"
            Case "08|00" : IsDMVStopped = False : Return "Nonresident Military"
            Case "09|00" : IsDMVStopped = False : Return "Partial Year Registration (PYR)"
            Case "10|00" : IsDMVStopped = False : Return "Notice of Release of Liability (old type)"
            Case "11|00" : IsDMVStopped = False : Return "ELP/YOM Retention Letter generated"
            Case "12|00" : IsDMVStopped = False : Return "Surrender of ELP/YOM"
            Case "13|00" : IsDMVStopped = False : Return "Nonrevivable Junk"
            Case "14|00" : IsDMVStopped = False : Return "Restricted Masterfile Record. No record is displayed on inquiry"
            Case "15|00" : IsDMVStopped = False : Return "Title ONly or Prior California Registration"
            Case "16|00" : IsDMVStopped = False : Return "Vehicle Registered IRP"
            Case "17|00" : IsDMVStopped = False : Return "Duplicate Plate"
            Case "18|00" : IsDMVStopped = False : Return "Pending Applicatoin (No Longer Being Added)"
            ' Condition "19" has no "19|00" entry. A "19" record with an empty or "00" status
            ' therefore falls through to Case Else and comes back as "19|00" instead of a
            ' description.
            Case "19|01" : IsDMVStopped = False : Return "Potential Renewal Extracted -- Enhanced Billing Notice (EBN)"
            Case "19|02" : IsDMVStopped = False : Return "Potential Renewal Extracted -- 407 Address Change"
            Case "19|03" : IsDMVStopped = False : Return "Potential Renewal Extracted -- Notice of Delinquent Registratoin (NDR)"
            Case "19|04" : IsDMVStopped = False : Return "Potential Renewal Extracted -- 407 Mutilated Billing Notice"
            ' Condition "20" mixes numeric statuses with two-letter ones such as "LD" and "RR".
            ' These are compared as written, so only those exact strings match.
            Case "20|00" : IsDMVStopped = False : Return "Unclaimed Registration Item -- Legal Owner Ownership Certificate"
            Case "20|01" : IsDMVStopped = False : Return "Unclaimed Registration Item -- Sole Owner Ownership Certificate"
            Case "20|07" : IsDMVStopped = False : Return "Unclaimed Registration Item -- Ownership Certificate/Plates"
            Case "20|09" : IsDMVStopped = False : Return "Unclaimed Registration Item -- Salvage Certificates"
            Case "20|LD" : IsDMVStopped = False : Return "Unclaimed Registration Item -- Legal Owner Returned Deceased"
            Case "20|LR" : IsDMVStopped = False : Return "Unclaimed Registration Item -- Legal Owner Returned Unclaimed"
            Case "20|PD" : IsDMVStopped = False : Return "Unclaimed Registration Item -- Potential Owner Deceased (Revenue Collections)"
            Case "20|PR" : IsDMVStopped = False : Return "Unclaimed Registration Item -- Potential Returned (Revenue Collections)"
            Case "20|RD" : IsDMVStopped = False : Return "Unclaimed Registration Item -- Revenue Collection Letter Owner Deceased (Revenue Collections)"
            Case "20|RR" : IsDMVStopped = False : Return "Unclaimed Registration Item -- Revenue Collection Letter Returned Unclaimed (Revenue Collections)"
            Case "21|00" : IsDMVStopped = False : Return "Prejudgement Attachment"
            Case "22|00" : IsDMVStopped = False : Return "VIN or HIN too long"
            Case "23|00" : IsDMVStopped = False : Return "R/O Name/address too long"
            Case "24|00" : IsDMVStopped = False : Return "L/O name and address too long"
            Case "25|00" : IsDMVStopped = False : Return "Engine Number too long"
            ' Two different status codes under condition "26" produce identical text. The returned
            ' string alone therefore does not tell a caller which of the two was on the record.
            Case "26|00" : IsDMVStopped = False : Return "Revenue Collections Subrecord"
            Case "26|61" : IsDMVStopped = False : Return "Revenue Collections Subrecord"
            Case "27|00" : IsDMVStopped = False : Return "Open"
            Case "28|00" : IsDMVStopped = False : Return "Salvage Certificate"
            Case "29|00" : IsDMVStopped = False : Return "Citation Bill Outstanding (No Longer Being Used)"
            Case "30|00" : IsDMVStopped = False : Return "Paper pending due to sub-plate or reregistration"
            Case "31|00" : IsDMVStopped = False : Return "Updated Subplate or Rereg Record"
            Case "32|00" : IsDMVStopped = False : Return "Indian Reservation Record"
            ' Condition "33" is listed only with statuses "01" to "06". Like "19", an empty status
            ' normalized to "00" is not among them, so it returns "33|00".
            Case "33|01" : IsDMVStopped = False : Return "ELP Plate Lost/Stolen -- ELP Lost"
            Case "33|02" : IsDMVStopped = False : Return "ELP Plate Lost/Stolen -- Placard Lost/Stolen"
            Case "33|03" : IsDMVStopped = False : Return "ELP Plate Lost/Stolen -- Placard Holder Reported Deceased"
            Case "33|04" : IsDMVStopped = False : Return "ELP Plate Lost/Stolen -- Placard Returned Unclaimed"
            Case "33|05" : IsDMVStopped = False : Return "ELP Plate Lost/Stolen -- Placard Holder Moved Out of State"
            Case "33|06" : IsDMVStopped = False : Return "ELP Plate Lost/Stolen -- Placard Surrendered"
            Case "34|00" : IsDMVStopped = False : Return "Prorate Delete"
            Case "35|00" : IsDMVStopped = False : Return "Peace Officer Confidentiality Address"
            Case "36|00" : IsDMVStopped = False : Return "Disabled Veterans Exemption"
            Case "37|00" : IsDMVStopped = False : Return "Cert Void Correction in Process (Obsolete)"
            Case "38|00" : IsDMVStopped = False : Return "License Number Reassigned to YOM Vehicle"
            Case "39|00" : IsDMVStopped = False : Return "Interstate Goldenrod"
            Case "40|00" : IsDMVStopped = False : Return "Phase I Suspense Transaction -- No Longer Being Added"
            Case "41|00" : IsDMVStopped = False : Return "Documented Vessel"
            Case "42|00" : IsDMVStopped = False : Return "Vessel Registered Out of State"
            Case "43|00" : IsDMVStopped = False : Return "Plate With Owner Prior Registered Owner"
            Case "44|00" : IsDMVStopped = False : Return "Reflectorized License Plates"
            Case "45|00" : IsDMVStopped = False : Return "ELP Plate Order"
            Case "46|00" : IsDMVStopped = False : Return "Vehicle Inspection Exemption -- Generic"
            Case "46|01" : IsDMVStopped = False : Return "Vehicle Inspection Exemption -- Permanently Exempt"
            Case "46|02" : IsDMVStopped = False : Return "Vehicle Inspection Exemption -- Exempt by Address"
            Case "46|03" : IsDMVStopped = False : Return "Vehicle Inspection Exemption -- Electronic SMOG Certificate"
            ' "46|04" returns the bare category name without a suffix, so its text equals the
            ' prefix shared by the other "46" entries.
            Case "46|04" : IsDMVStopped = False : Return "Vehicle Inspection Exemption"
            Case "47|00" : IsDMVStopped = False : Return "Congressional Medal of Honor Fee Exemption"
            Case "48|00" : IsDMVStopped = False : Return "Owner Responsibility Citations"
            Case "49|01" : IsDMVStopped = False : Return "Vehicle Prior History -- Junk"
            Case "49|02" : IsDMVStopped = False : Return "Vehicle Prior History -- Prior Salvage"
            Case "49|03" : IsDMVStopped = False : Return "Vehicle Prior History -- Salvage Retention"
            Case "49|04" : IsDMVStopped = False : Return "Vehicle Prior History -- Prior Taxi"
            Case "49|05" : IsDMVStopped = False : Return "Vehicle Prior History -- Prior Police"
            Case "49|06" : IsDMVStopped = False : Return "Vehicle Prior History -- Original Taxi"
            Case "49|07" : IsDMVStopped = False : Return "Vehicle Prior History -- Original Police"
            Case "49|08" : IsDMVStopped = False : Return "Vehicle Prior History -- Remanufactured Vehicle"
            Case "49|09" : IsDMVStopped = False : Return "Vehicle Prior History -- Non USA Vehicle"
            Case "49|10" : IsDMVStopped = False : Return "Vehicle Prior History -- Warranty Return Vehicle (Lemon Law)"
            Case "50|00" : IsDMVStopped = False : Return "Transaction In Process (TIP) Pending registration on file"
            Case "51|00" : IsDMVStopped = False : Return "Suspense in Process (SIP)  Pending registration on file"
            ' As with "26", three status codes under condition "52" share one message, so the
            ' status is not recoverable from the returned text.
            Case "52|00" : IsDMVStopped = False : Return "RDF in Process (RIP)  Pending registration on file"
            Case "52|09" : IsDMVStopped = False : Return "RDF in Process (RIP)  Pending registration on file"
            Case "52|11" : IsDMVStopped = False : Return "RDF in Process (RIP)  Pending registration on file"
            Case "53|00" : IsDMVStopped = False : Return "Holdout in Process (HIP) Pending registration on file"
            Case "54|00" : IsDMVStopped = False : Return "Error in Process (HIP)"
            Case "55|00" : IsDMVStopped = False : Return "Vehicle Value -- Set on MA class vehicles and TIN's only"
            Case "56|00" : IsDMVStopped = False : Return "Transfer Only"
            Case "57|00" : IsDMVStopped = False : Return "Heavy Vehicle Use Tax Verification"
            Case "58|00" : IsDMVStopped = False : Return "ELP Display Plate Issued"
            Case "59|00" : IsDMVStopped = False : Return "Specialized Transportation Vehicle Exemption"
            Case "60|01" : IsDMVStopped = False : Return "Employer Financial Responsibility -- FR Proof Required Eff Suspense renewal to RAS Unit"
            Case "60|02" : IsDMVStopped = False : Return "Employer Financial Responsibility -- FR Proof Required Eff FR Proof on File Eff"
            Case "60|03" : IsDMVStopped = False : Return "Employer Financial Responsibility -- FR Proof Required FR Proof Cancelled Eff"
            ' The condition "61" lien-sale entries, including "Lien Sale Denied", set the flag
            ' False. This differs from "05|57", "Lien Sale Denial", which is a stop because it
            ' sits under condition "05".
            Case "61|01" : IsDMVStopped = False : Return "Lien Sales -- Lien Sale in Process"
            Case "61|02" : IsDMVStopped = False : Return "Lien Sales -- Lien Sale Authorized"
            Case "61|03" : IsDMVStopped = False : Return "Lien Sales -- Lien Sale Denied"
            Case "62|01" : IsDMVStopped = False : Return "Registration Deferred -- Registration Out of State"
            Case "62|02" : IsDMVStopped = False : Return "Registration Deferred -- IRP"
            Case "62|03" : IsDMVStopped = False : Return "Registration Deferred -- Special Equipment"
            Case "62|04" : IsDMVStopped = False : Return "Registration Deferred -- Exempt by Statute"
            Case "62|05" : IsDMVStopped = False : Return "Registration Deferred -- Dealer Inventory"
            Case "62|06" : IsDMVStopped = False : Return "Registration Deferred -- Unrecovered Stolen Vehicle"
            Case "63|00" : IsDMVStopped = False : Return "Vessel Registered with an Out of State Address/Situs"
            Case "64|00" : IsDMVStopped = False : Return "Confidential Address (Mail Address)"
            Case "65|00" : IsDMVStopped = False : Return "DMV USE ONLY -- Serious Habitual Offender"
            Case "66|00" : IsDMVStopped = False : Return "Citation Moved From Vehicle on Transfer"
            Case "67|00" : IsDMVStopped = False : Return "Citation Moved to Vehicle upon Transfer"
            Case "68|00" : IsDMVStopped = False : Return "Vessels with Delinquent Taxes"
            Case "69|00" : IsDMVStopped = False : Return "PNO -- Planned Non-operation"
            Case "70|00" : IsDMVStopped = False : Return "VLF Refund"
            Case "71|00" : IsDMVStopped = False : Return "Perfection of Liens"
            Case "72|00" : IsDMVStopped = False : Return "Judgement Stop"
            Case "73|00" : IsDMVStopped = False : Return "Non Resident SMOG Impact Fee Due ($300)"
            Case "74|00" : IsDMVStopped = False : Return "Manufactures Emission Recall"
            Case "75|00" : IsDMVStopped = False : Return "SMOG Noncompliance Revocation"
            Case "76|00" : IsDMVStopped = False : Return "ELP Refund"
            Case "77|00" : IsDMVStopped = False : Return "Non Resident Service Fee Due"
            ' Case Else handles every pair not listed above. It still decides the flag by
            ' condition code alone, so an unlisted status under "05" or "06" is reported as a stop
            ' rather than clear.
            Case Else
                ' Example: condition "05" with status "" becomes "05|00" at the top, matches no
                ' listed case, and lands here, returning "VLT Stop" with the flag True. A status
                ' such as "05|99" or an unpadded "05|1" takes the same path.
                If MyCondCode = "05" Then 'default to Vehicle Lien Title stop
                    IsDMVStopped = True
                    Return "VLT Stop"
                ElseIf MyCondCode = "06" Then 'default to DOJ Stop
                    IsDMVStopped = True
                    Return "DOJ Stop"
                Else
                    ' Any other unrecognized pair is treated as not stopped. The flag is cleared
                    ' explicitly because it is ByRef and may still hold True from an earlier call
                    ' that reused the same variable.
                    IsDMVStopped = False
                    ' The joined key is returned unchanged. For example, condition "19" with an
                    ' empty status gives the caller "19|00", so unknown codes can still be shown
                    ' instead of disappearing as an empty result.
                    Return MyCondCode & "|" & MyStatusCode
                End If
        End Select
    End Function
End Class
