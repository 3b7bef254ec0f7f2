Imports System.Data.SqlClient
Imports System.IO
Imports System.Math
Imports System.Security.Cryptography
Imports Telerik.Windows.Documents.Fixed.Model.ColorSpaces

Partial Public Class LienManagement
    Inherits Form

    ''' <summary>
    ''' Returns the readable description and assigns IsDMVStopped on every path before returning, so
    ''' whatever value the caller passed in is always overwritten. Only condition codes 05 and 06
    ''' ever set it to True. Every other condition sets it to False, whatever its status or text.
    ''' </summary>
    Private Function SubEStatus(MyCondCode As String, MyStatusCode As String, ByRef IsDMVStopped As Boolean) As String
        ' The two codes are joined with "|" and matched as whole strings, so they must arrive
        ' spelled exactly as the Case labels are. That means two-digit, zero-padded condition
        ' codes and no surrounding spaces. For example, "5" and "1" give "5|1", which matches
        ' nothing and comes back as "5|1" with the flag False. A Nothing argument joins as an
        ' empty string under &, so condition "06" with a Nothing status matches "06|".
        Dim WorkCondStat As String = MyCondCode & "|" & MyStatusCode
        ' Each Case assigns the flag and returns at once, so no branch falls through into the
        ' next. No two Case labels repeat, so reordering the Cases would not change which one a
        ' key matches. String matching follows the module's Option Compare setting. Under the
        ' default binary comparison a lowercase key such as "06|a" misses "06|A" and reaches Case
        ' Else, which returns "DOJ Stop" with True, while "20|ld" misses "20|LD" and comes back as
        ' "20|ld" with False.
        Select Case WorkCondStat
            ' This is the only pair that returns an empty string. A caller testing the result for
            ' empty text is testing for exactly "00|00".
            Case "00|00"
                ' The flag is written before Return here as on every other branch. Because the
                ' parameter is ByRef, a caller's variable that held True before a "00|00" lookup
                ' holds False afterwards.
                IsDMVStopped = False
                Return ""
            ' Conditions 01 to 04 each have a "00" entry, and among them only condition 03 has a
            ' second status. The status "00" is compared as two characters, so a status of "0"
            ' builds "01|0" and comes back unchanged with the flag False.
            Case "01|00"
                IsDMVStopped = False
                Return "JUNK"
            Case "02|00"
                IsDMVStopped = False
                Return "SUBPLATE"
            Case "03|00"
                IsDMVStopped = False
                Return "Surrender of Title"
            ' A condition listed only with specific statuses matches only those statuses. For
            ' instance, "03|02" or "19|00" falls to Case Else and returns the raw key with the
            ' flag False.
            Case "03|01"
                ' This text leaves open whether the title was surrendered, unlike the definite
                ' "Surrender of Title" for "03|00". Both set the flag False, so only the returned
                ' text or the status code tells the two apart.
                IsDMVStopped = False
                Return "Vehicle Registered out of State. Title may or may not have been surrendered"
            Case "04|00"
                IsDMVStopped = False
                Return "Cancellation or Withdrawn from Service"
            ' An empty status is its own Case here, separate from the numbered statuses. It is not
            ' a catch-all for condition 05; unlisted 05 statuses are handled by Case Else.
            Case "05|"
                ' This Case is reached when the status is an empty string or Nothing, for example
                ' SubEStatus("05", "", flag). A status of one space builds "05| ", misses this
                ' Case and reaches Case Else, which still sets True but returns the bare "VLT
                ' Stop".
                IsDMVStopped = True
                Return "VLT Stop"
            ' Every 05 entry sets True and returns text beginning "VLT Stop --". The listed
            ' statuses are not contiguous: 01 to 03, 23, 28, 38 to 41, 51 to 66, 70, 72, 74, 78
            ' and 86 to 90. A gap such as "05|04" or "05|71" is handled by Case Else and yields
            ' "VLT Stop" with True.
            Case "05|01"
                IsDMVStopped = True
                Return "VLT Stop -- Honor Nothing Prior To"
            Case "05|02"
                IsDMVStopped = True
                Return "VLT Stop -- Do Not Honor Certificates Issued a Specific Date"
            Case "05|03"
                IsDMVStopped = True
                Return "VLT Stop -- Pot Update in Question"
            Case "05|23"
                IsDMVStopped = True
                Return "VLT Stop -- Ship Nothing in File"
            Case "05|28"
                IsDMVStopped = True
                Return "VLT Stop -- Unmatched Certificates"
            Case "05|38"
                IsDMVStopped = True
                ' The dollar amounts in this and the next text are part of the description only.
                ' No amount is compared anywhere in this function, so the status code alone
                ' decides which of the two is returned.
                Return "VLT Stop -- Vessel Lien Sale - $1500.00 or under"
            Case "05|39"
                IsDMVStopped = True
                Return "VLT Stop -- Vessel Lien Sale - over $1500.00"
            Case "05|40"
                IsDMVStopped = True
                Return "VLT Stop -- Plates Surrendered for Export"
            Case "05|41"
                IsDMVStopped = True
                Return "VLT Stop -- Route to Reg. Compliance IAC Unit"
            Case "05|51"
                IsDMVStopped = True
                Return "VLT Stop -- Invalid Title (Ownership Certificate)"
            Case "05|52"
                IsDMVStopped = True
                Return "VLT Stop -- Jeopardy Seizure"
            Case "05|53"
                IsDMVStopped = True
                Return "VLT Stop -- Correspondence"
            Case "05|54"
                IsDMVStopped = True
                Return "VLT Stop -- Correction in VLF class, Weight, Axles"
            Case "05|55"
                IsDMVStopped = True
                ' The returned text ends in a colon and this function appends nothing after it, so
                ' the caller receives exactly this string.
                Return "VLT Stop -- Dishonored Check - Check # must appear as follows:"
            Case "05|56"
                IsDMVStopped = True
                Return "VLT Stop -- Notice of Nonpayment (VC5911)"
            Case "05|57"
                IsDMVStopped = True
                Return "VLT Stop -- Lien Sale Denial"
            Case "05|58"
                IsDMVStopped = True
                Return "VLT Stop -- Invalid Lien Sale Notice"
            Case "05|59"
                IsDMVStopped = True
                Return "VLT Stop -- Registration Not Currently Paid (paid by dishonored check)"
            Case "05|60"
                IsDMVStopped = True
                Return "VLT Stop -- Urgent Referral"
            Case "05|61"
                IsDMVStopped = True
                ' Statuses 61 to 64 and 66 all concern a dishonored check and differ only in the
                ' stage named in brackets. Each sets the flag True like every other 05 entry, so
                ' the flag does not say which stage applies.
                Return "VLT Stop -- Expiration Year May Be Incorrect Fee Paid with Dishonored Check (FIRST DC LETTER SENT)"
            Case "05|62"
                IsDMVStopped = True
                Return "VLT Stop -- Registration Revoked. Collect $ for DC (SECOND DC LETTER SENT)"
            Case "05|63"
                IsDMVStopped = True
                Return "VLT Stop -- Registration Revoked. Collect $ for DC (SEIZURE AND SALE)"
            Case "05|64"
                IsDMVStopped = True
                Return "VLT Stop -- Registration Revoked. Collect $ for DC (RELIEF OF ACCOUNTABILITY)"
            Case "05|65"
                IsDMVStopped = True
                Return "VLT Stop -- Dealer Stop"
            Case "05|66"
                IsDMVStopped = True
                Return "VLT Stop -- Expiration Year May Be Incorrect. Collect $ for DC (DC PARTIAL PAYMENT)"
            Case "05|70"
                IsDMVStopped = True
                Return "VLT Stop -- Obsolete DP/DV Plate - Process Suspense to Appropriate RPU"
            Case "05|72"
                IsDMVStopped = True
                Return "VLT Stop -- FR Proof Required for Renewel, Supense renewal to or transfer to RAS"
            Case "05|74"
                IsDMVStopped = True
                Return "VLT Stop -- Registration Revoked, Counterfeit Smog"
            Case "05|78"
                IsDMVStopped = True
                Return "VLT Stop -- Registration Suspended 16503 VC"
            Case "05|86"
                IsDMVStopped = True
                ' Statuses 86 to 90 form the last run under condition 05. No status from 79 to 85
                ' is listed, so those fall to Case Else as "VLT Stop" with True.
                Return "VLT Stop -- Registration Compliance Stop"
            Case "05|87"
                IsDMVStopped = True
                Return "VLT Stop -- Notice of Violation (Form INV. 10)"
            Case "05|88"
                IsDMVStopped = True
                Return "VLT Stop -- Notice to Appear (form INV 111)"
            Case "05|89"
                IsDMVStopped = True
                Return "VLT Stop -- Direct Import (Grew Market) Vehicle"
            Case "05|90"
                IsDMVStopped = True
                ' Status 90 is the highest listed under condition 05. A higher status such as
                ' "05|91" goes to Case Else and returns "VLT Stop" with True.
                Return "VLT Stop -- Registration Refused 49 State Vehicle"
            ' Like "05|", this matches only an empty status. Its text differs from the generic
            ' "DOJ Stop" returned for unlisted 06 statuses.
            Case "06|"
                IsDMVStopped = True
                ' Every 06 result, including this one and the Case Else text, starts with "DOJ
                ' Stop". This one is followed by "- " rather than " -- ", so matching returned
                ' text on the prefix "DOJ Stop --" would miss it. Likewise, "05|" and the 05 Case
                ' Else return the bare "VLT Stop", which "VLT Stop --" would miss.
                Return "DOJ Stop- Stolen Vehicle"
            ' DOJ statuses are single letters, not two-digit numbers as under 05. A status such as
            ' "0A" or " A" does not match these labels and falls to the generic "DOJ Stop".
            Case "06|A"
                ' Only the letters A, D, F and W are listed. Any other single letter, for example
                ' "06|B", reaches Case Else and returns "DOJ Stop" with the flag True.
                IsDMVStopped = True
                Return "DOJ Stop -- Armed/Dangerous"
            Case "06|D"
                IsDMVStopped = True
                Return "DOJ Stop -- DOJ Stolen"
            Case "06|F"
                IsDMVStopped = True
                Return "DOJ Stop -- Felony Vehicle"
            Case "06|W"
                IsDMVStopped = True
                Return "DOJ Stop -- Wanted"
            ' From here on every entry sets the flag False, including texts that mention a stop, a
            ' denial or a stolen vehicle, such as 61|03, 62|06 and 72|00. The flag follows the
            ' condition code, not the wording of the description.
            Case "07|00"
                ' Conditions 07 to 18 each appear with status "00" only. Any other status under
                ' them, such as "07|01", returns its own key with the flag False.
                IsDMVStopped = False
                Return "Reregistration (Special Plate Series)"
            Case "08|00"
                IsDMVStopped = False
                Return "Nonresident Military"
            Case "09|00"
                IsDMVStopped = False
                Return "Partial Year Registration (PYR)"
            Case "10|00"
                IsDMVStopped = False
                Return "Notice of Release of Liability (old type)"
            Case "11|00"
                IsDMVStopped = False
                Return "ELP/YOM Retention Letter generated"
            Case "12|00"
                IsDMVStopped = False
                Return "Surrender of ELP/YOM"
            Case "13|00"
                IsDMVStopped = False
                Return "Nonrevivable Junk"
            Case "14|00"
                IsDMVStopped = False
                ' This text describes how the record behaves on inquiry. The function itself still
                ' returns the text and sets False, like any condition other than 05 or 06.
                Return "Restricted Masterfile Record. No record is displayed on inquiry"
            Case "15|00"
                IsDMVStopped = False
                Return "Title ONly or Prior California Registration"
            Case "16|00"
                IsDMVStopped = False
                Return "Vehicle Registered IRP"
            Case "17|00"
                IsDMVStopped = False
                Return "Duplicate Plate"
            Case "18|00"
                IsDMVStopped = False
                Return "Pending Applicatoin (No Longer Being Added)"
            ' Condition 19 is listed with statuses 01 to 04, and every text shares the prefix
            ' "Potential Renewal Extracted --". A key such as "19|05" returns "19|05" with False.
            Case "19|01"
                IsDMVStopped = False
                Return "Potential Renewal Extracted -- Enhanced Billing Notice (EBN)"
            Case "19|02"
                IsDMVStopped = False
                Return "Potential Renewal Extracted -- 407 Address Change"
            Case "19|03"
                IsDMVStopped = False
                Return "Potential Renewal Extracted -- Notice of Delinquent Registratoin (NDR)"
            Case "19|04"
                IsDMVStopped = False
                Return "Potential Renewal Extracted -- 407 Mutilated Billing Notice"
            ' Condition 20 mixes numeric statuses 00, 01, 07 and 09 with the two-letter statuses
            ' LD, LR, PD, PR, RD and RR. All are compared as exact text, so "20|1" or "20|7"
            ' returns its own key with the flag False.
            Case "20|00"
                IsDMVStopped = False
                Return "Unclaimed Registration Item -- Legal Owner Ownership Certificate"
            Case "20|01"
                IsDMVStopped = False
                Return "Unclaimed Registration Item -- Sole Owner Ownership Certificate"
            Case "20|07"
                IsDMVStopped = False
                Return "Unclaimed Registration Item -- Ownership Certificate/Plates"
            Case "20|09"
                IsDMVStopped = False
                Return "Unclaimed Registration Item -- Salvage Certificates"
            Case "20|LD"
                IsDMVStopped = False
                Return "Unclaimed Registration Item -- Legal Owner Returned Deceased"
            Case "20|LR"
                IsDMVStopped = False
                Return "Unclaimed Registration Item -- Legal Owner Returned Unclaimed"
            Case "20|PD"
                IsDMVStopped = False
                Return "Unclaimed Registration Item -- Potential Owner Deceased (Revenue Collections)"
            Case "20|PR"
                IsDMVStopped = False
                Return "Unclaimed Registration Item -- Potential Returned (Revenue Collections)"
            Case "20|RD"
                IsDMVStopped = False
                Return "Unclaimed Registration Item -- Revenue Collection Letter Owner Deceased (Revenue Collections)"
            Case "20|RR"
                IsDMVStopped = False
                Return "Unclaimed Registration Item -- Revenue Collection Letter Returned Unclaimed (Revenue Collections)"
            ' Conditions 21 to 25 each have only status "00". The "too long" texts are returned as
            ' written, and no length is measured in this function.
            Case "21|00"
                IsDMVStopped = False
                Return "Prejudgement Attachment"
            Case "22|00"
                IsDMVStopped = False
                Return "VIN or HIN too long"
            Case "23|00"
                IsDMVStopped = False
                Return "R/O Name/address too long"
            Case "24|00"
                IsDMVStopped = False
                Return "L/O name and address too long"
            Case "25|00"
                IsDMVStopped = False
                Return "Engine Number too long"
            Case "26|00"
                IsDMVStopped = False
                Return "Revenue Collections Subrecord"
            Case "26|61"
                IsDMVStopped = False
                Return "Revenue Collections Subrecord"
            Case "27|00"
                IsDMVStopped = False
                Return "Open"
            Case "28|00"
                IsDMVStopped = False
                Return "Salvage Certificate"
            Case "29|00"
                IsDMVStopped = False
                Return "Citation Bill Outstanding (No Longer Being Used)"
            Case "30|00"
                IsDMVStopped = False
                Return "Paper pending due to sub-plate or reregistration"
            Case "31|00"
                IsDMVStopped = False
                Return "Updated Subplate or Rereg Record"
            Case "32|00"
                IsDMVStopped = False
                Return "Indian Reservation Record"
            ' Condition 33 is listed with statuses 01 to 06 and no "00". So "33|00" returns
            ' "33|00" with False, even though the other 33 texts exist.
            Case "33|01"
                IsDMVStopped = False
                Return "ELP Plate Lost/Stolen -- ELP Lost"
            Case "33|02"
                IsDMVStopped = False
                Return "ELP Plate Lost/Stolen -- Placard Lost/Stolen"
            Case "33|03"
                IsDMVStopped = False
                Return "ELP Plate Lost/Stolen -- Placard Holder Reported Deceased"
            Case "33|04"
                IsDMVStopped = False
                Return "ELP Plate Lost/Stolen -- Placard Returned Unclaimed"
            Case "33|05"
                IsDMVStopped = False
                Return "ELP Plate Lost/Stolen -- Placard Holder Moved Out of State"
            Case "33|06"
                IsDMVStopped = False
                Return "ELP Plate Lost/Stolen -- Placard Surrendered"
            Case "34|00"
                IsDMVStopped = False
                Return "Prorate Delete"
            Case "35|00"
                IsDMVStopped = False
                Return "Peace Officer Confidentiality Address"
            Case "36|00"
                IsDMVStopped = False
                Return "Disabled Veterans Exemption"
            Case "37|00"
                IsDMVStopped = False
                Return "Cert Void Correction in Process (Obsolete)"
            Case "38|00"
                IsDMVStopped = False
                Return "License Number Reassigned to YOM Vehicle"

            ' Conditions 39 to 45 each have only status "00", so a key such as "41|01" returns
            ' "41|01" with False.
            Case "39|00"
                IsDMVStopped = False
                Return "Interstate Goldenrod"
            Case "40|00"
                IsDMVStopped = False
                Return "Phase I Suspense Transaction -- No Longer Being Added"
            Case "41|00"
                IsDMVStopped = False
                Return "Documented Vessel"
            Case "42|00"
                IsDMVStopped = False
                Return "Vessel Registered Out of State"
            Case "43|00"
                IsDMVStopped = False
                Return "Plate With Owner Prior Registered Owner"
            Case "44|00"
                IsDMVStopped = False
                Return "Reflectorized License Plates"
            Case "45|00"
                IsDMVStopped = False
                Return "ELP Plate Order"
            ' Condition 46 has a "00" entry alongside 01 to 04. The "46|04" text is the bare
            ' "Vehicle Inspection Exemption", which is also the start of every other 46 text.
            Case "46|00"
                IsDMVStopped = False
                Return "Vehicle Inspection Exemption -- Generic"
            Case "46|01"
                IsDMVStopped = False
                Return "Vehicle Inspection Exemption -- Permanently Exempt"
            Case "46|02"
                IsDMVStopped = False
                Return "Vehicle Inspection Exemption -- Exempt by Address"
            Case "46|03"
                IsDMVStopped = False
                Return "Vehicle Inspection Exemption -- Electronic SMOG Certificate"
            Case "46|04"
                IsDMVStopped = False
                Return "Vehicle Inspection Exemption"
            Case "47|00"
                IsDMVStopped = False
                Return "Congressional Medal of Honor Fee Exemption"
            Case "48|00"
                IsDMVStopped = False
                Return "Owner Responsibility Citations"
            ' Condition 49 runs from 01 to 10 with no "00". Both "49|00" and "49|11" return their
            ' own key with the flag False.
            Case "49|01"
                IsDMVStopped = False
                Return "Vehicle Prior History -- Junk"
            Case "49|02"
                IsDMVStopped = False
                Return "Vehicle Prior History -- Prior Salvage"
            Case "49|03"
                IsDMVStopped = False
                Return "Vehicle Prior History -- Salvage Retention"
            Case "49|04"
                IsDMVStopped = False
                Return "Vehicle Prior History -- Prior Taxi"
            Case "49|05"
                IsDMVStopped = False
                Return "Vehicle Prior History -- Prior Police"
            Case "49|06"
                IsDMVStopped = False
                Return "Vehicle Prior History -- Original Taxi"
            Case "49|07"
                IsDMVStopped = False
                Return "Vehicle Prior History -- Original Police"
            Case "49|08"
                IsDMVStopped = False
                Return "Vehicle Prior History -- Remanufactured Vehicle"
            Case "49|09"
                IsDMVStopped = False
                Return "Vehicle Prior History -- Non USA Vehicle"
            Case "49|10"
                IsDMVStopped = False
                Return "Vehicle Prior History -- Warranty Return Vehicle (Lemon Law)"
            Case "50|00"
                IsDMVStopped = False
                Return "Transaction In Process (TIP) Pending registration on file"
            ' The texts for 51 and 52 contain two spaces before "Pending", while those for 50 and
            ' 53 contain one. A caller comparing returned text with a literal must reproduce that
            ' spacing exactly.
            Case "51|00"
                IsDMVStopped = False
                Return "Suspense in Process (SIP)  Pending registration on file"
            Case "52|00"
                IsDMVStopped = False
                Return "RDF in Process (RIP)  Pending registration on file"
            ' Several status values share one description, here 52|00, 52|09 and 52|11, and also
            ' 26|00 and 26|61. The returned text cannot be mapped back to a single code pair.
            Case "52|09"
                IsDMVStopped = False
                Return "RDF in Process (RIP)  Pending registration on file"
            Case "52|11"
                IsDMVStopped = False
                Return "RDF in Process (RIP)  Pending registration on file"
            Case "53|00"
                IsDMVStopped = False
                Return "Holdout in Process (HIP) Pending registration on file"
            Case "54|00"
                IsDMVStopped = False
                Return "Error in Process (HIP)"
            Case "55|00"
                IsDMVStopped = False
                Return "Vehicle Value -- Set on MA class vehicles and TIN's only"
            Case "56|00"
                IsDMVStopped = False
                Return "Transfer Only"
            Case "57|00"
                IsDMVStopped = False
                Return "Heavy Vehicle Use Tax Verification"
            Case "58|00"
                IsDMVStopped = False
                Return "ELP Display Plate Issued"
            Case "59|00"
                IsDMVStopped = False
                Return "Specialized Transportation Vehicle Exemption"
            ' Condition 60 is listed with statuses 01 to 03 only, so "60|00" returns "60|00" with
            ' False.
            Case "60|01"
                IsDMVStopped = False
                Return "Employer Financial Responsibility -- FR Proof Required Eff Suspense renewal to RAS Unit"
            Case "60|02"
                IsDMVStopped = False
                Return "Employer Financial Responsibility -- FR Proof Required Eff FR Proof on File Eff"
            Case "60|03"
                IsDMVStopped = False
                Return "Employer Financial Responsibility -- FR Proof Required FR Proof Cancelled Eff"
            ' The three lien-sale statuses return different texts but the same False flag. A
            ' caller that must tell an authorized sale from a denied one has to read the returned
            ' text or the status code.
            Case "61|01"
                IsDMVStopped = False
                Return "Lien Sales -- Lien Sale in Process"
            Case "61|02"
                IsDMVStopped = False
                Return "Lien Sales -- Lien Sale Authorized"
            Case "61|03"
                IsDMVStopped = False
                Return "Lien Sales -- Lien Sale Denied"
            ' Condition 62 runs from 01 to 06 with no "00" entry. Either "62|00" or "62|07" comes
            ' back as its own key with False.
            Case "62|01"
                IsDMVStopped = False
                Return "Registration Deferred -- Registration Out of State"
            Case "62|02"
                IsDMVStopped = False
                Return "Registration Deferred -- IRP"
            Case "62|03"
                IsDMVStopped = False
                Return "Registration Deferred -- Special Equipment"
            Case "62|04"
                IsDMVStopped = False
                Return "Registration Deferred -- Exempt by Statute"
            Case "62|05"
                IsDMVStopped = False
                Return "Registration Deferred -- Dealer Inventory"
            Case "62|06"
                IsDMVStopped = False
                Return "Registration Deferred -- Unrecovered Stolen Vehicle"
            Case "63|00"
                IsDMVStopped = False
                Return "Vessel Registered with an Out of State Address/Situs"
            Case "64|00"
                IsDMVStopped = False
                Return "Confidential Address (Mail Address)"
            ' The "DMV USE ONLY" marker is part of the returned text. This function neither
            ' withholds it nor changes the flag because of it.
            Case "65|00"
                IsDMVStopped = False
                Return "DMV USE ONLY -- Serious Habitual Offender"
            Case "66|00"
                IsDMVStopped = False
                Return "Citation Moved From Vehicle on Transfer"
            Case "67|00"
                IsDMVStopped = False
                Return "Citation Moved to Vehicle upon Transfer"
            Case "68|00"
                IsDMVStopped = False
                Return "Vessels with Delinquent Taxes"
            Case "69|00"
                IsDMVStopped = False
                Return "PNO -- Planned Non-operation"
            Case "70|00"
                IsDMVStopped = False
                Return "VLF Refund"
            Case "71|00"
                IsDMVStopped = False
                Return "Perfection of Liens"
            Case "72|00"
                IsDMVStopped = False
                Return "Judgement Stop"
            Case "73|00"
                IsDMVStopped = False
                ' The "$300" is text only, and no fee is computed or checked here.
                Return "Non Resident SMOG Impact Fee Due ($300)"
            Case "74|00"
                IsDMVStopped = False
                Return "Manufactures Emission Recall"
            Case "75|00"
                IsDMVStopped = False
                Return "SMOG Noncompliance Revocation"
            Case "76|00"
                IsDMVStopped = False
                Return "ELP Refund"
            ' Condition 77 is the last one listed. A higher condition such as "78|00", or a status
            ' other than "00" under 77, returns its own key with the flag False.
            Case "77|00"
                IsDMVStopped = False
                Return "Non Resident Service Fee Due"
            Case Else
                ' Any condition 05 or 06 whose status has no Case of its own still sets the stop
                ' flag. A status code added later therefore never lets a stopped record through as
                ' saleable. The text here is the bare "VLT Stop" or "DOJ Stop", not the wording of
                ' the empty-status entries such as "DOJ Stop- Stolen Vehicle" for "06|".
                If MyCondCode = "05" Then
                    ' Reached for keys such as "05|04", "05|99" or "05| " with a trailing space,
                    ' none of which has a Case. An empty or Nothing status never gets here,
                    ' because "05|" matched its own Case earlier.
                    IsDMVStopped = True
                    Return "VLT Stop"
                ElseIf MyCondCode = "06" Then
                    ' Reached for keys such as "06|B" or "06|0A" and, under binary comparison,
                    ' lowercase "06|a". The comparison with "06" treats a Nothing condition as
                    ' empty text, so Nothing never reaches this branch.
                    IsDMVStopped = True
                    Return "DOJ Stop"
                End If
                ' A pair that matches no Case comes back as its own key, for example "01|05" or
                ' "99|00". An unrecognised code therefore still produces non-empty text rather
                ' than a blank. Both codes empty gives "|".
                IsDMVStopped = False
                ' The key is rebuilt from the arguments with the same join, so it equals
                ' WorkCondStat. No listed description contains "|", so a caller can tell this
                ' fallback from a real description by that character. For example,
                ' SubEStatus("99", "00", flag) returns "99|00" and sets the flag False.
                Return MyCondCode & "|" & MyStatusCode
        End Select
    End Function

End Class
