' Maps the name of a text field on a PDF form to the text that field should show, reading each
' value from the row held by a pcalc_Core object. Two functions do the mapping. Both treat a
' column that is DBNull or holds a single period as absent and show a hyphen instead. Both return
' an empty string for any field name they do not list. The second differs from the first only in
' the agency block, the time of call and how the impound time is formatted. Neither function keeps
' state, so a caller can ask for fields one at a time in any order.
Partial Module TowAdminGlobal_NoObfuscate
Partial Public Class PDFDocumentProcessing

    ' The texts that the form getters compare the row's values with and build the fields from.
    Private Const STRING_EMPTY As String = ""
    Private Const STRING_PERIOD As String = "."
    Private Const STRING_SPACE As String = " "

    ''' <summary>
    ''' Matches parTextBoxFieldName against the form's own labels, which mix case and spacing, and
    ''' returns the matching row value as text. The caller must pass each name spelled as it appears
    ''' in these cases.
    ''' </summary>
    Private Function GetTextField_PDF_WA_DLR430503_R1114(ByVal parTextBoxFieldName As String, ByVal parPCore As TowAdminWA.pcalc_Core) As String
        Select Case (parTextBoxFieldName)
            Case "INVOICE_NUMBER"
                ' The DBNull test comes first, and AndAlso stops on it, so the typed property is
                ' read only when the column holds a value. A lone period also counts as no value,
                ' so both cases give a hyphen.
                If IsDBNull(parPCore.RowData("INVOICE_NUMBER")) = False AndAlso parPCore.RowData.INVOICE_NUMBER <> "." Then
                    ' Prefixing the empty string leaves the invoice number text unchanged.
                    Return "" & parPCore.RowData.INVOICE_NUMBER.ToString
                Else
                    Return "-"
                End If
            Case "license"
                If IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) = False AndAlso parPCore.RowData.VEHICLE_LICENSE_NUMBER <> "." Then
                    Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString
                Else
                    Return "-"
                End If
            Case "state"
                If IsDBNull(parPCore.RowData("VEHICLE_LICENSE_STATE")) = False AndAlso parPCore.RowData.VEHICLE_LICENSE_STATE <> "." Then
                    Return parPCore.RowData.VEHICLE_LICENSE_STATE.ToString
                Else
                    Return "-"
                End If
            Case "vin"
                If IsDBNull(parPCore.RowData("VEHICLE_VIN")) = False AndAlso parPCore.RowData.VEHICLE_VIN <> "." Then
                    Return parPCore.RowData.VEHICLE_VIN.ToString
                Else
                    Return "-"
                End If
            Case "make"
                If IsDBNull(parPCore.RowData("VEHICLE_MAKE")) = False AndAlso parPCore.RowData.VEHICLE_MAKE <> "." Then
                    Return parPCore.RowData.VEHICLE_MAKE.ToString
                Else
                    Return "-"
                End If
            Case "model"
                If IsDBNull(parPCore.RowData("VEHICLE_MODEL")) = False AndAlso parPCore.RowData.VEHICLE_MODEL <> "." Then
                    Return parPCore.RowData.VEHICLE_MODEL.ToString
                Else
                    Return "-"
                End If
            Case "year"
                ' The year is compared and returned as text, so a year column holding a period
                ' shows a hyphen and any other text passes through as stored.
                If IsDBNull(parPCore.RowData("VEHICLE_YEAR")) = False AndAlso parPCore.RowData.VEHICLE_YEAR <> "." Then
                    Return parPCore.RowData.VEHICLE_YEAR.ToString
                Else
                    Return "-"
                End If
            Case "to"
                ' Builds the agency's mailing block. Name and street each end their own line, then
                ' city, state and zip share the last line. Each part is added only when present,
                ' so for name X, street Y, city Z, state WA and zip 98101 the result is X, Y and
                ' "Z, WA 98101" on three lines. A missing city leaves "WA 98101" alone on the last
                ' line.
                Dim sb As New System.Text.StringBuilder
                sb.Insert(0, "")
                If IsDBNull(parPCore.RowData("AGENCY_NAME")) = False AndAlso parPCore.RowData.AGENCY_NAME <> "." Then
                    sb.Append(parPCore.RowData.AGENCY_NAME)
                    ' vbCrLf is a carriage return plus line feed, so each part starts on a new
                    ' line in a multi-line field.
                    sb.Append(vbCrLf)
                End If
                If IsDBNull(parPCore.RowData("AGENCY_ADDRESS")) = False AndAlso parPCore.RowData.AGENCY_ADDRESS <> "." Then
                    sb.Append(parPCore.RowData.AGENCY_ADDRESS)
                    sb.Append(vbCrLf)
                End If
                If IsDBNull(parPCore.RowData("AGENCY_CITY")) = False AndAlso parPCore.RowData.AGENCY_CITY <> "." Then
                    sb.Append(parPCore.RowData.AGENCY_CITY)
                    sb.Append(", ")
                End If
                If IsDBNull(parPCore.RowData("AGENCY_STATE")) = False AndAlso parPCore.RowData.AGENCY_STATE <> "." Then
                    sb.Append(parPCore.RowData.AGENCY_STATE)
                    sb.Append(" ")
                End If
                If IsDBNull(parPCore.RowData("AGENCY_ZIP")) = False AndAlso parPCore.RowData.AGENCY_ZIP <> "." Then
                    sb.Append(parPCore.RowData.AGENCY_ZIP)
                End If

                ' With every agency column absent this returns an empty string, not the hyphen the
                ' other fields use. A missing zip leaves the space that follows the state at the
                ' end.
                Return sb.ToString
            Case "impounded address"
                If IsDBNull(parPCore.RowData("IMPOUND_LOC_ST_ADD")) = False AndAlso parPCore.RowData.IMPOUND_LOC_ST_ADD <> "." Then
                    Return parPCore.RowData.IMPOUND_LOC_ST_ADD.ToString
                Else
                    Return "-"
                End If
            Case "city/town"
                If IsDBNull(parPCore.RowData("IMPOUND_LOC_CITY")) = False AndAlso parPCore.RowData.IMPOUND_LOC_CITY <> "." Then
                    Return parPCore.RowData.IMPOUND_LOC_CITY.ToString
                Else
                    Return "-"
                End If
            Case "Date of impoundment"
                ' The literal is converted to a date for the comparison, and any value not later
                ' than it counts as unset and shows a hyphen.
                If IsDBNull(parPCore.RowData("IMPOUND_END")) = False AndAlso parPCore.RowData.IMPOUND_END > "1/2/1901" Then
                    ' The short date pattern comes from the current culture, so the same stored
                    ' value can print month-first or day-first depending on the machine.
                    Return parPCore.RowData.IMPOUND_END.ToShortDateString
                Else
                    Return "-"
                End If
            Case "Time of impoundment"
                ' Uses the same cutoff as the date field, so the date and time of impoundment show
                ' a value or a hyphen together.
                If IsDBNull(parPCore.RowData("IMPOUND_END")) = False AndAlso parPCore.RowData.IMPOUND_END > "1/2/1901" Then
                    ' "h:mm tt" is a 12-hour clock with an AM/PM marker, so under en-US 14:30 prints
                    ' "2:30 PM" and 2:30 prints "2:30 AM".
                    Return parPCore.RowData.IMPOUND_END.ToString("h:mm tt")
                Else
                    Return "-"
                End If
            Case "Time of call"
            ' Visual Basic cases do not fall through, so each label runs only its own block.
            Case "towing firm"
                ' The towing firm's name and its STREET_ columns fill separate form fields one by
                ' one, unlike the agency block, which is joined into one string.
                If IsDBNull(parPCore.RowData("COMPANY_NAME")) = False AndAlso parPCore.RowData.COMPANY_NAME <> "." Then
                    Return parPCore.RowData.COMPANY_NAME.ToString
                Else
                    Return "-"
                End If
            Case "towing firm address"
                If IsDBNull(parPCore.RowData("STREET_ADDRESS")) = False AndAlso parPCore.RowData.STREET_ADDRESS <> "." Then
                    Return parPCore.RowData.STREET_ADDRESS.ToString
                Else
                    Return "-"
                End If
            Case "towing firm city"
                If IsDBNull(parPCore.RowData("STREET_CITY")) = False AndAlso parPCore.RowData.STREET_CITY <> "." Then
                    Return parPCore.RowData.STREET_CITY.ToString
                Else
                    Return "-"
                End If
            Case "towing firm state"
                If IsDBNull(parPCore.RowData("STREET_STATE")) = False AndAlso parPCore.RowData.STREET_STATE <> "." Then
                    Return parPCore.RowData.STREET_STATE.ToString
                Else
                    Return "-"
                End If
            Case "towing firm zip"
                ' The zip is returned as stored, with no padding or formatting.
                If IsDBNull(parPCore.RowData("STREET_ZIP")) = False AndAlso parPCore.RowData.STREET_ZIP <> "." Then
                    Return parPCore.RowData.STREET_ZIP.ToString
                Else
                    Return "-"
                End If
            Case "agent"
                If IsDBNull(parPCore.RowData("AUTHORIZED_AGENT")) = False AndAlso parPCore.RowData.AUTHORIZED_AGENT <> "." Then
                    Return parPCore.RowData.AUTHORIZED_AGENT.ToString
                Else
                    Return "-"
                End If
            Case "phone"
                ' Phone and fax are returned exactly as stored, with no formatting or digit
                ' checks.
                If IsDBNull(parPCore.RowData("COMPANY_PHONE")) = False AndAlso parPCore.RowData.COMPANY_PHONE <> "." Then
                    Return parPCore.RowData.COMPANY_PHONE.ToString
                Else
                    Return "-"
                End If
            Case "fax"
                If IsDBNull(parPCore.RowData("COMPANY_FAX")) = False AndAlso parPCore.RowData.COMPANY_FAX <> "." Then
                    Return parPCore.RowData.COMPANY_FAX.ToString
                Else
                    Return "-"
                End If
            Case Else
                ' Any unlisted field name gives an empty string, so such form fields are left
                ' blank rather than raising an error.
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Returns the same values as the first version for every field except three: the agency block,
    ''' the time of call and the impound time. Field names are passed the same way, so a caller can
    ''' switch versions without changing its names.
    ''' </summary>
    Private Function GetTextField_PDF_WA_DLR430503_R1114_v2(ByVal parTextBoxFieldName As String, ByVal parPCore As TowAdminWA.pcalc_Core) As String
        Select Case (parTextBoxFieldName)
            Case "INVOICE_NUMBER"
                ' Same absent-value rule as the first version: DBNull or a lone period gives a
                ' hyphen.
                If IsDBNull(parPCore.RowData("INVOICE_NUMBER")) = False AndAlso parPCore.RowData.INVOICE_NUMBER <> "." Then
                    Return "" & parPCore.RowData.INVOICE_NUMBER.ToString
                Else
                    Return "-"
                End If
            Case "license"
                If IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) = False AndAlso parPCore.RowData.VEHICLE_LICENSE_NUMBER <> "." Then
                    Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString
                Else
                    Return "-"
                End If
            Case "state"
                If IsDBNull(parPCore.RowData("VEHICLE_LICENSE_STATE")) = False AndAlso parPCore.RowData.VEHICLE_LICENSE_STATE <> "." Then
                    Return parPCore.RowData.VEHICLE_LICENSE_STATE.ToString
                Else
                    Return "-"
                End If
            Case "vin"
                If IsDBNull(parPCore.RowData("VEHICLE_VIN")) = False AndAlso parPCore.RowData.VEHICLE_VIN <> "." Then
                    Return parPCore.RowData.VEHICLE_VIN.ToString
                Else
                    Return "-"
                End If
            Case "make"
                If IsDBNull(parPCore.RowData("VEHICLE_MAKE")) = False AndAlso parPCore.RowData.VEHICLE_MAKE <> "." Then
                    Return parPCore.RowData.VEHICLE_MAKE.ToString
                Else
                    Return "-"
                End If
            Case "model"
                If IsDBNull(parPCore.RowData("VEHICLE_MODEL")) = False AndAlso parPCore.RowData.VEHICLE_MODEL <> "." Then
                    Return parPCore.RowData.VEHICLE_MODEL.ToString
                Else
                    Return "-"
                End If
            Case "year"
                If IsDBNull(parPCore.RowData("VEHICLE_YEAR")) = False AndAlso parPCore.RowData.VEHICLE_YEAR <> "." Then
                    Return parPCore.RowData.VEHICLE_YEAR.ToString
                Else
                    Return "-"
                End If
            Case "to"
                ' The agency block is always left empty here, whatever the row holds, so this
                ' version reads none of the AGENCY_ columns.
                Return ""
            Case "impounded address"
                If IsDBNull(parPCore.RowData("IMPOUND_LOC_ST_ADD")) = False AndAlso parPCore.RowData.IMPOUND_LOC_ST_ADD <> "." Then
                    Return parPCore.RowData.IMPOUND_LOC_ST_ADD.ToString
                Else
                    Return "-"
                End If
            Case "city/town"
                If IsDBNull(parPCore.RowData("IMPOUND_LOC_CITY")) = False AndAlso parPCore.RowData.IMPOUND_LOC_CITY <> "." Then
                    Return parPCore.RowData.IMPOUND_LOC_CITY.ToString
                Else
                    Return "-"
                End If
            Case "Date of impoundment"
                ' Values not later than the converted literal show a hyphen, as in the first
                ' version.
                If IsDBNull(parPCore.RowData("IMPOUND_END")) = False AndAlso parPCore.RowData.IMPOUND_END > "1/2/1901" Then
                    Return parPCore.RowData.IMPOUND_END.ToShortDateString
                Else
                    Return "-"
                End If
            Case "Time of impoundment"
                If IsDBNull(parPCore.RowData("IMPOUND_END")) = False AndAlso parPCore.RowData.IMPOUND_END > "1/2/1901" Then
                    ' ToShortTimeString follows the current culture, so under en-US 14:30 prints
                    ' "2:30 PM", unlike the fixed "h:mm tt" pattern of the first version.
                    Return parPCore.RowData.IMPOUND_END.ToShortTimeString
                Else
                    Return "-"
                End If
            Case "Time of call"
                ' Returns its own label text, so the form shows the words Time of call rather than
                ' a row value.
                Return "Time of call"
            Case "towing firm"
                ' The towing firm fields below read the same columns, with the same rules, as the
                ' first version.
                If IsDBNull(parPCore.RowData("COMPANY_NAME")) = False AndAlso parPCore.RowData.COMPANY_NAME <> "." Then
                    Return parPCore.RowData.COMPANY_NAME.ToString
                Else
                    Return "-"
                End If
            Case "towing firm address"
                If IsDBNull(parPCore.RowData("STREET_ADDRESS")) = False AndAlso parPCore.RowData.STREET_ADDRESS <> "." Then
                    Return parPCore.RowData.STREET_ADDRESS.ToString
                Else
                    Return "-"
                End If
            Case "towing firm city"
                If IsDBNull(parPCore.RowData("STREET_CITY")) = False AndAlso parPCore.RowData.STREET_CITY <> "." Then
                    Return parPCore.RowData.STREET_CITY.ToString
                Else
                    Return "-"
                End If
            Case "towing firm state"
                If IsDBNull(parPCore.RowData("STREET_STATE")) = False AndAlso parPCore.RowData.STREET_STATE <> "." Then
                    Return parPCore.RowData.STREET_STATE.ToString
                Else
                    Return "-"
                End If
            Case "towing firm zip"
                If IsDBNull(parPCore.RowData("STREET_ZIP")) = False AndAlso parPCore.RowData.STREET_ZIP <> "." Then
                    Return parPCore.RowData.STREET_ZIP.ToString
                Else
                    Return "-"
                End If
            Case "agent"
                If IsDBNull(parPCore.RowData("AUTHORIZED_AGENT")) = False AndAlso parPCore.RowData.AUTHORIZED_AGENT <> "." Then
                    Return parPCore.RowData.AUTHORIZED_AGENT.ToString
                Else
                    Return "-"
                End If
            Case "phone"
                If IsDBNull(parPCore.RowData("COMPANY_PHONE")) = False AndAlso parPCore.RowData.COMPANY_PHONE <> "." Then
                    Return parPCore.RowData.COMPANY_PHONE.ToString
                Else
                    Return "-"
                End If
            Case "fax"
                If IsDBNull(parPCore.RowData("COMPANY_FAX")) = False AndAlso parPCore.RowData.COMPANY_FAX <> "." Then
                    Return parPCore.RowData.COMPANY_FAX.ToString
                Else
                    Return "-"
                End If
            Case Else
                ' Unlisted names give an empty string here as well.
                Return ""
        End Select
    End Function

End Class
End Module
