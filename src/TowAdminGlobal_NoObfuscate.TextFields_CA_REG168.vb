' Produces the display text for one named text field of the CA_REG168 PDF from the record loaded
' in a pcalc_Core. Each field name selects either a column of parPCore.RowData, copied out as
' text, or one of the TowAdminWA.pcalc_* helpers that derive money and phone values from the same
' core object. Text columns that are DBNull or hold "." come back as "-", and date columns that
' are null or not after 1/2/1901 do too. Amount fields lose any "$" so only the number is printed.
' The caller must load RowData before calling, and a name that matches no case yields an empty
' string.
Partial Module TowAdminGlobal_NoObfuscate
    Partial Public Class PDFDocumentProcessing

#Region "Supporting Functions"
        ''' <summary>
        ''' Returns the string to place in the text box named parTextBoxFieldName, built from the
        ''' single row in parPCore; it keeps no state between calls, so fields can be asked for in
        ''' any order.
        ''' </summary>
        Private Function GetTextField_PDF_CA_REG168(ByVal parTextBoxFieldName As String,
                                                   parPCore As TowAdminWA.pcalc_Core) As String

            ' Each Case is tied to one form field name; a name matched by no Case falls to Case
            ' Else, so a renamed field on the form silently prints as blank rather than failing.
            Select Case parTextBoxFieldName
                '-----------------------------------------------------------------------------------------
                Case "INVOICE_NUMBER"
                    ' The column is read by name for the null test, and AndAlso means the typed
                    ' property is read only when a value is present; a stored "." counts as no
                    ' value, so an INVOICE_NUMBER of "." prints as "-".
                    If Not IsDBNull(parPCore.RowData("INVOICE_NUMBER")) AndAlso parPCore.RowData.INVOICE_NUMBER <> "." Then
                        Return parPCore.RowData.INVOICE_NUMBER.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "VEHICLE_LICENSE_YEAR"
                    ' VEHICLE_LICENSE_YEAR is a separate column from VEHICLE_YEAR below, and each
                    ' is tested and printed on its own.
                    If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_YEAR")) AndAlso parPCore.RowData.VEHICLE_LICENSE_YEAR <> "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_YEAR.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "VEHICLE_VIN"
                    ' Vehicle identity fields all follow the same rule: DBNull or "." gives "-",
                    ' anything else, including an empty string, is printed as stored.
                    If Not IsDBNull(parPCore.RowData("VEHICLE_VIN")) AndAlso parPCore.RowData.VEHICLE_VIN <> "." Then
                        Return parPCore.RowData.VEHICLE_VIN.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "VEHICLE_LICENSE_NUMBER"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) AndAlso parPCore.RowData.VEHICLE_LICENSE_NUMBER <> "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "VEHICLE_MAKE"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_MAKE")) AndAlso parPCore.RowData.VEHICLE_MAKE <> "." Then
                        Return parPCore.RowData.VEHICLE_MAKE.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "VEHICLE_LICENSE_STATE"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_STATE")) AndAlso parPCore.RowData.VEHICLE_LICENSE_STATE <> "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_STATE.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "VEHICLE_YEAR"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_YEAR")) AndAlso parPCore.RowData.VEHICLE_YEAR <> "." Then
                        Return parPCore.RowData.VEHICLE_YEAR.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "VEHICLE_MODEL"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_MODEL")) AndAlso parPCore.RowData.VEHICLE_MODEL <> "." Then
                        Return parPCore.RowData.VEHICLE_MODEL.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "VEHICLE_BODY"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_BODY")) AndAlso parPCore.RowData.VEHICLE_BODY <> "." Then
                        Return parPCore.RowData.VEHICLE_BODY.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "VEHICLE_ENGINE_NUMBER"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_ENGINE_NUMBER")) AndAlso parPCore.RowData.VEHICLE_ENGINE_NUMBER <> "." Then
                        Return parPCore.RowData.VEHICLE_ENGINE_NUMBER.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "IMPOUND_START-POSSESSION"
                    ' Dates on or before 1/2/1901 are treated as unset; for example a stored
                    ' 1/1/1901 prints as "-", while 3/15/2020 prints in the current culture's
                    ' short date form.
                    If Not IsDBNull(parPCore.RowData("IMPOUND_START")) AndAlso
                                parPCore.RowData.IMPOUND_START > CDate("1/2/1901") Then
                        Return parPCore.RowData.IMPOUND_START.ToShortDateString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "IMPOUND_END-STORAGE"
                    ' The storage end date comes from IMPOUND_END, the only impound column other
                    ' than IMPOUND_START read here.
                    If Not IsDBNull(parPCore.RowData("IMPOUND_END")) AndAlso
                                parPCore.RowData.IMPOUND_END > CDate("1/2/1901") Then
                        Return parPCore.RowData.IMPOUND_END.ToShortDateString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "IMPOUND_START-SERVICES"
                    ' The possession, services and authorized fields all read IMPOUND_START, so
                    ' one stored date fills three places on the form and changing it moves all
                    ' three.
                    If Not IsDBNull(parPCore.RowData("IMPOUND_START")) AndAlso
                                parPCore.RowData.IMPOUND_START > CDate("1/2/1901") Then
                        Return parPCore.RowData.IMPOUND_START.ToShortDateString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "IMPOUND_START-AUTHORIZED"
                    If Not IsDBNull(parPCore.RowData("IMPOUND_START")) AndAlso
                                parPCore.RowData.IMPOUND_START > CDate("1/2/1901") Then
                        Return parPCore.RowData.IMPOUND_START.ToShortDateString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "AUCTION_DATE"
                    ' AUCTION_DATE uses the same 1/2/1901 cut-off as the impound dates.
                    If Not IsDBNull(parPCore.RowData("AUCTION_DATE")) AndAlso
                                parPCore.RowData.AUCTION_DATE > CDate("1/2/1901") Then
                        Return parPCore.RowData.AUCTION_DATE.ToShortDateString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "AUCTION_NAME"
                    ' The auction name and its street, city, state and zip are five separate
                    ' columns, each defaulting to "-" on its own, so a partly filled address
                    ' prints with dashes in the gaps.
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME")) AndAlso parPCore.RowData.AUCTION_NAME <> "." Then
                        Return parPCore.RowData.AUCTION_NAME.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "AUCTION_NAME_STREET"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME_STREET")) AndAlso parPCore.RowData.AUCTION_NAME_STREET <> "." Then
                        Return parPCore.RowData.AUCTION_NAME_STREET.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "AUCTION_NAME_CITY"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME_CITY")) AndAlso parPCore.RowData.AUCTION_NAME_CITY <> "." Then
                        Return parPCore.RowData.AUCTION_NAME_CITY.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "AUCTION_NAME_STATE"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME_STATE")) AndAlso parPCore.RowData.AUCTION_NAME_STATE <> "." Then
                        Return parPCore.RowData.AUCTION_NAME_STATE.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "AUCTION_NAME_ZIP"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME_ZIP")) AndAlso parPCore.RowData.AUCTION_NAME_ZIP <> "." Then
                        Return parPCore.RowData.AUCTION_NAME_ZIP.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "PAYMENT_BASE_AMOUNT"
                    ' Only DBNull is tested here; there is no "." check because the amount is
                    ' formatted as a number.
                    If Not IsDBNull(parPCore.RowData("PAYMENT_BASE_AMOUNT")) Then
                        ' The "c" format adds the current culture's currency symbol and grouping,
                        ' then "$" is removed; for example 1234.5 under a US culture becomes
                        ' "$1,234.50" and then "1,234.50", while a culture with a different symbol
                        ' keeps it.
                        Return parPCore.RowData.PAYMENT_BASE_AMOUNT.ToString("c").Replace("$", "")
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "calc_TOWING_FEES"
                    ' Each calc_ money field hands the whole core to a TowAdminWA helper and
                    ' strips any "$" from the string it returns, matching the base amount field.
                    Return TowAdminWA.pcalc_TOWING_FEES_CA(parPCore).Replace("$", "")
                '-----------------------------------------------------------------------------------------
                Case "calc_STORAGE_CHARGES"
                    ' Storage charges use the CAAuction helper.
                    Return TowAdminWA.pcalc_STORAGE_CHARGES_CAAuction(parPCore).Replace("$", "")
                '-----------------------------------------------------------------------------------------
                Case "calc_LIEN_FEE"
                    ' The lien fee uses the _Full helper.
                    Return TowAdminWA.pcalc_LIEN_FEE_Full(parPCore).Replace("$", "")
                '-----------------------------------------------------------------------------------------
                Case "calc_TOTAL_LIEN"
                    ' The total lien comes from its own helper rather than from adding up the
                    ' fields above here.
                    Return TowAdminWA.pcalc_TOTAL_LIEN_CA(parPCore).Replace("$", "")
                 '-----------------------------------------------------------------------------------------
                Case "calc_TOTAL_BALANCE"
                    ' The total balance is likewise left to its helper, so this form prints
                    ' whatever that helper returns.
                    Return TowAdminWA.pcalc_TOTAL_BALANCE_CA(parPCore).Replace("$", "")
                '-----------------------------------------------------------------------------------------
                Case "COMPANY_NAME"

                    ' COMPANY_NAME follows the same DBNull or "." rule as the vehicle fields.
                    If Not IsDBNull(parPCore.RowData("COMPANY_NAME")) AndAlso parPCore.RowData.COMPANY_NAME <> "." Then
                        Return parPCore.RowData.COMPANY_NAME.ToString
                    Else
                        Return "-"
                    End If
                    '-----------------------------------------------------------------------------------------
                Case "calc_PHONE_PREFIX-1"
                    ' The phone prefix and base are returned as the helpers give them, with no "$"
                    ' removal and no "-" default applied here.
                    Return TowAdminWA.pcalc_PHONE_PREFIX(parPCore)
                '-----------------------------------------------------------------------------------------
                Case "calc_PHONE_BASE-1"
                    Return TowAdminWA.pcalc_PHONE_BASE(parPCore)
                '-----------------------------------------------------------------------------------------
                Case "STREET_ZIP"
                    ' The street fields are read directly from the row, each on its own, with "-"
                    ' for DBNull or ".".
                    If Not IsDBNull(parPCore.RowData("STREET_ZIP")) AndAlso parPCore.RowData.STREET_ZIP <> "." Then
                        Return parPCore.RowData.STREET_ZIP.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "STREET_STATE"
                    If Not IsDBNull(parPCore.RowData("STREET_STATE")) AndAlso parPCore.RowData.STREET_STATE <> "." Then
                        Return parPCore.RowData.STREET_STATE.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "STREET_CITY"
                    If Not IsDBNull(parPCore.RowData("STREET_CITY")) AndAlso parPCore.RowData.STREET_CITY <> "." Then
                        Return parPCore.RowData.STREET_CITY.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "STREET_ADDRESS"
                    If Not IsDBNull(parPCore.RowData("STREET_ADDRESS")) AndAlso parPCore.RowData.STREET_ADDRESS <> "." Then
                        Return parPCore.RowData.STREET_ADDRESS.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "calc_RTTO"
                    ' Although named calc_, this field reads the RTTO column directly and applies
                    ' the same DBNull or "." rule as plain text columns.
                    If Not IsDBNull(parPCore.RowData("RTTO")) AndAlso parPCore.RowData.RTTO <> "." Then
                        Return parPCore.RowData.RTTO.ToString
                    Else
                        Return "-"
                    End If
                '-----------------------------------------------------------------------------------------
                Case "calc_PRINT_DATE"
                    ' The print date is today's date when the field is filled, not a stored value,
                    ' so the same record rendered on two days shows two dates.
                    Return Now.ToShortDateString
                '-----------------------------------------------------------------------------------------
                Case Else
                    ' An empty string marks an unknown field name, unlike "-", which marks a known
                    ' field with no data.
                    Return ""
            End Select

        End Function
#End Region

    End Class

End Module
