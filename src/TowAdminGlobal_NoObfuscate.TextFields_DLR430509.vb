' Turns the name of a PDF form field into the text that fills it, reading values from the record
' held in a pcalc_Core's RowData plus a few of that object's computed amounts. A single Select
' Case picks the source for each known field name. Single-column fields fall back to "-" when the
' column is DBNull or holds ".", which the code treats as a blank marker. Address fields are
' joined from up to four optional parts, money fields are formatted to two decimals, and auction
' dates are filtered against a cutoff. Any field name not listed returns an empty string.
Imports System
Imports System.Text
Imports TowAdmin.Classes
Imports Telerik.WinControls
Imports System.Windows.Forms

Partial Module TowAdminGlobal_NoObfuscate
    Partial Public Class PDFDocumentProcessing
        ''' <summary>
        ''' Field names are matched exactly and case-sensitively, so "vin" and "Year" must be
        ''' spelled as the PDF template defines them. The caller gets a string for every name, never
        ''' Nothing.
        ''' </summary>
        Private Function GetTextField_PDF_WA_DLR430509_R0819(parTextBoxFieldName As String, parPCore As TowAdminWA.pcalc_Core) As String
            Select Case parTextBoxFieldName
                Case "INVOICE_NUMBER"
                    ' Every single-column case follows this pattern: checking the column through
                    ' the name indexer first means the typed property is only read once a value is
                    ' known to be present, and AndAlso stops the "." comparison from running on
                    ' DBNull. Concatenating with "" forces a String result.
                    If (IsDBNull(parPCore.RowData("INVOICE_NUMBER")) = False AndAlso parPCore.RowData.INVOICE_NUMBER <> ".") Then
                        Return "" & parPCore.RowData.INVOICE_NUMBER.ToString
                    Else
                        Return "-"
                    End If

                Case "Todays date"
                    ' Uses the machine's current date and culture, not any date stored in the
                    ' record, so regenerating the document on another day changes this field.
                    Return Now.ToShortDateString

                Case "License number"
                    ' A missing or "." plate prints as "-" so the form box is never left blank.
                    If (IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) = False AndAlso parPCore.RowData.VEHICLE_LICENSE_NUMBER <> ".") Then
                        Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString
                    Else
                        Return "-"
                    End If

                Case "State"
                    If (IsDBNull(parPCore.RowData("VEHICLE_LICENSE_STATE")) = False AndAlso parPCore.RowData.VEHICLE_LICENSE_STATE <> ".") Then
                        Return parPCore.RowData.VEHICLE_LICENSE_STATE.ToString
                    Else
                        Return "-"
                    End If

                Case "vin"
                    If (IsDBNull(parPCore.RowData("VEHICLE_VIN")) = False AndAlso parPCore.RowData.VEHICLE_VIN <> ".") Then
                        Return parPCore.RowData.VEHICLE_VIN.ToString
                    Else
                        Return "-"
                    End If

                Case "Make"
                    If (IsDBNull(parPCore.RowData("VEHICLE_MAKE")) = False AndAlso parPCore.RowData.VEHICLE_MAKE <> ".") Then
                        Return parPCore.RowData.VEHICLE_MAKE.ToString
                    Else
                        Return "-"
                    End If

                Case "Model"
                    If (IsDBNull(parPCore.RowData("VEHICLE_MODEL")) = False AndAlso parPCore.RowData.VEHICLE_MODEL <> ".") Then
                        Return parPCore.RowData.VEHICLE_MODEL.ToString
                    Else
                        Return "-"
                    End If

                Case "Year"
                    If (IsDBNull(parPCore.RowData("VEHICLE_YEAR")) = False AndAlso parPCore.RowData.VEHICLE_YEAR <> ".") Then
                        Return parPCore.RowData.VEHICLE_YEAR.ToString
                    Else
                        Return "-"
                    End If

                Case "ro name"
                    If (IsDBNull(parPCore.RowData("RO_NAME")) = False AndAlso parPCore.RowData.RO_NAME <> ".") Then
                        Return parPCore.RowData.RO_NAME.ToString
                    Else
                        Return "-"
                    End If

                Case "ro address"
                    ' Address parts are appended in a fixed order (street, city, state, zip), each
                    ' only when present. For example, a street of "12 Main St", a missing city,
                    ' state "WA" and zip "98101" give "12 Main St, WA 98101". Unlike single
                    ' fields, an address with no usable parts returns an empty string rather than
                    ' "-".
                    Dim tStringBuild As StringBuilder = New StringBuilder
                    tStringBuild.Insert(0, "")
                    If (IsDBNull(parPCore.RowData("RO_ADDRESS")) = False AndAlso parPCore.RowData.RO_ADDRESS <> ".") Then
                        tStringBuild.Append(parPCore.RowData.RO_ADDRESS.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("RO_CITY")) = False AndAlso parPCore.RowData.RO_CITY <> ".") Then
                        ' The comma separator is written only together with its part, so a missing
                        ' city adds no stray ", ". When the street itself is absent, the result
                        ' starts with this separator.
                        tStringBuild.Append(", ")
                        tStringBuild.Append(parPCore.RowData.RO_CITY.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("RO_STATE")) = False AndAlso parPCore.RowData.RO_STATE <> ".") Then
                        tStringBuild.Append(", ")
                        tStringBuild.Append(parPCore.RowData.RO_STATE.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("RO_ZIP")) = False AndAlso parPCore.RowData.RO_ZIP <> ".") Then
                        ' Zip is joined with a space rather than a comma, matching the usual
                        ' "State Zip" layout.
                        tStringBuild.Append(" ")
                        tStringBuild.Append(parPCore.RowData.RO_ZIP.ToString)
                    End If
                    Return tStringBuild.ToString

                Case "lo name"
                    If (IsDBNull(parPCore.RowData("LO_NAME")) = False AndAlso parPCore.RowData.LO_NAME <> ".") Then
                        Return parPCore.RowData.LO_NAME.ToString
                    Else
                        Return "-"
                    End If

                Case "lo address"
                    ' Same assembly rules as the block above, drawn from the LO_ columns.
                    Dim tStringBuild As StringBuilder = New StringBuilder
                    tStringBuild.Insert(0, "")
                    If (IsDBNull(parPCore.RowData("LO_ADDRESS")) = False AndAlso parPCore.RowData.LO_ADDRESS <> ".") Then
                        tStringBuild.Append(parPCore.RowData.LO_ADDRESS.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("LO_CITY")) = False AndAlso parPCore.RowData.LO_CITY <> ".") Then
                        tStringBuild.Append(", ")
                        tStringBuild.Append(parPCore.RowData.LO_CITY.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("LO_STATE")) = False AndAlso parPCore.RowData.LO_STATE <> ".") Then
                        tStringBuild.Append(", ")
                        tStringBuild.Append(parPCore.RowData.LO_STATE.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("LO_ZIP")) = False AndAlso parPCore.RowData.LO_ZIP <> ".") Then
                        tStringBuild.Append(" ")
                        tStringBuild.Append(parPCore.RowData.LO_ZIP.ToString)
                    End If
                    Return tStringBuild.ToString

                Case "oor name"
                    ' The "oor" fields read the SO_ columns, so the form name and the column
                    ' prefix differ here.
                    If (IsDBNull(parPCore.RowData("SO_NAME")) = False AndAlso parPCore.RowData.SO_NAME <> ".") Then
                        Return parPCore.RowData.SO_NAME.ToString
                    Else
                        Return "-"
                    End If

                Case "oor address"
                    ' Same four-part assembly, using the SO_ columns.
                    Dim tStringBuild As StringBuilder = New StringBuilder
                    tStringBuild.Insert(0, "")
                    If (IsDBNull(parPCore.RowData("SO_ADDRESS")) = False AndAlso parPCore.RowData.SO_ADDRESS <> ".") Then
                        tStringBuild.Append(parPCore.RowData.SO_ADDRESS.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("SO_CITY")) = False AndAlso parPCore.RowData.SO_CITY <> ".") Then
                        tStringBuild.Append(", ")
                        tStringBuild.Append(parPCore.RowData.SO_CITY.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("SO_STATE")) = False AndAlso parPCore.RowData.SO_STATE <> ".") Then
                        tStringBuild.Append(", ")
                        tStringBuild.Append(parPCore.RowData.SO_STATE.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("SO_ZIP")) = False AndAlso parPCore.RowData.SO_ZIP <> ".") Then
                        tStringBuild.Append(" ")
                        tStringBuild.Append(parPCore.RowData.SO_ZIP.ToString)
                    End If
                    Return tStringBuild.ToString

                Case "tf name"
                    If (IsDBNull(parPCore.RowData("COMPANY_NAME")) = False AndAlso parPCore.RowData.COMPANY_NAME <> ".") Then
                        Return parPCore.RowData.COMPANY_NAME.ToString
                    Else
                        Return "-"
                    End If

                Case "tf phone"
                    If (IsDBNull(parPCore.RowData("COMPANY_PHONE")) = False AndAlso parPCore.RowData.COMPANY_PHONE <> ".") Then
                        Return parPCore.RowData.COMPANY_PHONE.ToString
                    Else
                        Return "-"
                    End If

                Case "tf address"
                    ' Built from the STREET_ columns of the same row that supplies COMPANY_NAME
                    ' and COMPANY_PHONE.
                    Dim tStringBuild As StringBuilder = New StringBuilder
                    tStringBuild.Insert(0, "")
                    If (IsDBNull(parPCore.RowData("STREET_ADDRESS")) = False AndAlso parPCore.RowData.STREET_ADDRESS <> ".") Then
                        tStringBuild.Append(parPCore.RowData.STREET_ADDRESS.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("STREET_CITY")) = False AndAlso parPCore.RowData.STREET_CITY <> ".") Then
                        tStringBuild.Append(", ")
                        tStringBuild.Append(parPCore.RowData.STREET_CITY.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("STREET_STATE")) = False AndAlso parPCore.RowData.STREET_STATE <> ".") Then
                        tStringBuild.Append(", ")
                        tStringBuild.Append(parPCore.RowData.STREET_STATE.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("STREET_ZIP")) = False AndAlso parPCore.RowData.STREET_ZIP <> ".") Then
                        tStringBuild.Append(" ")
                        tStringBuild.Append(parPCore.RowData.STREET_ZIP.ToString)
                    End If
                    Return tStringBuild.ToString

                Case "tf agent"
                    If (IsDBNull(parPCore.RowData("AUTHORIZED_AGENT")) = False AndAlso parPCore.RowData.AUTHORIZED_AGENT <> ".") Then
                        Return parPCore.RowData.AUTHORIZED_AGENT.ToString
                    Else
                        Return "-"
                    End If

                Case "tf impound"
                    ' TowingFee comes from the pcalc_Core object rather than RowData. "N2" gives
                    ' two decimals with group separators under the current culture, e.g. 1234.5
                    ' becomes "1,234.50".
                    Return Format(parPCore.TowingFee, "N2").ToString

                Case "tf daily"
                    ' Unlike the text fields, this value is formatted directly and never replaced
                    ' by "-".
                    Return Format(parPCore.RowData.AGENCY_DAILY_RATE, "N2").ToString

                Case "tf total fees"
                    ' BalanceDue is likewise a pcalc_Core amount, so this field shows whatever
                    ' total that object holds when the PDF is filled.
                    Return Format(parPCore.BalanceDue, "N2").ToString

                Case "Auction date"
                    ' Dates not later than the cutoff are treated as unset and print "-". The
                    ' comparison relies on VB converting the literal string to a date.
                    If (IsDBNull(parPCore.RowData("AUCTION_DATE")) = False AndAlso parPCore.RowData.AUCTION_DATE > "1/2/1901") Then
                        Return parPCore.RowData.AUCTION_DATE.ToShortDateString
                    Else
                        Return "-"
                    End If

                Case "Time"
                    ' Shares the Auction date guard, so the date and time fields are always blank
                    ' together or filled together.
                    If ((IsDBNull(parPCore.RowData("AUCTION_DATE"))) = False AndAlso parPCore.RowData.AUCTION_DATE > "1/2/1901") Then
                        ' "h:mm" is a 12-hour hour with no AM/PM marker, so 14:05 renders as
                        ' "2:05".
                        Return parPCore.RowData.AUCTION_DATE.ToString("h:mm")
                    Else
                        Return "-"
                    End If

                Case "Location of sale"
                    Dim tStringBuild As StringBuilder = New StringBuilder
                    tStringBuild.Insert(0, "")
                    ' Sale location uses the same ordered, separator-with-part assembly as the
                    ' other address fields.
                    If (IsDBNull(parPCore.RowData("AUCTION_ADDRESS")) = False AndAlso parPCore.RowData.AUCTION_ADDRESS <> ".") Then
                        tStringBuild.Append(parPCore.RowData.AUCTION_ADDRESS.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("AUCTION_CITY")) = False AndAlso parPCore.RowData.AUCTION_CITY <> ".") Then
                        tStringBuild.Append(", ")
                        tStringBuild.Append(parPCore.RowData.AUCTION_CITY.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("AUCTION_STATE")) = False AndAlso parPCore.RowData.AUCTION_STATE <> ".") Then
                        tStringBuild.Append(", ")
                        tStringBuild.Append(parPCore.RowData.AUCTION_STATE.ToString)
                    End If
                    If (IsDBNull(parPCore.RowData("AUCTION_ZIP")) = False AndAlso parPCore.RowData.AUCTION_ZIP <> ".") Then
                        tStringBuild.Append(" ")
                        tStringBuild.Append(parPCore.RowData.AUCTION_ZIP.ToString)
                    End If
                    Return tStringBuild.ToString
                ' Unknown field names drop through to the empty-string return below. Form fields
                ' this method does not handle are therefore filled with nothing instead of raising
                ' an error.
                Case Else
                    'nothing to process
            End Select

            ' Reached only from Case Else, because every listed case returns on all of its paths.
            Return ""

        End Function

    End Class


End Module
