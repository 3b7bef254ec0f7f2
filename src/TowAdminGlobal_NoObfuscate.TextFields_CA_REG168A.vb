' Supplies the text for each named field of the CA_REG168A PDF form. Given a field name and a
' pcalc_Core, GetTextField_PDF_CA_REG168A either reads the matching column of parPCore.RowData or
' defers to a pcalc_ helper for fees, totals and phone parts, and returns a display string.
' Row-backed fields share a guard, so a database null, a "." in a text column, or a date not later
' than 1/2/1901 prints as "-". Money strings have their "$" signs removed before they are
' returned. A field name the Select Case does not list yields an empty string instead of "-".
Imports TowAdminWA
Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports Microsoft.VisualBasic.FileIO.FileSystem



Imports System.Media.SystemSounds

Partial Module TowAdminGlobal_NoObfuscate
    Partial Class PDFDocumentProcessing

#Region "PDF Report Processing (New)"

        ''' <summary>
        ''' Returns the display text for one form field, read from the current row of parPCore. The
        ''' result is never Nothing: a listed field with no usable data gives "-", and an unlisted
        ''' field gives "".
        ''' </summary>
        Private Function GetTextField_PDF_CA_REG168A(ByVal parTextBoxFieldName As String, ByVal parPCore As pcalc_Core) As String

            ' Each Case is matched against the whole field-name string, so a name must match a
            ' Case label exactly to be filled. Some labels carry a suffix such as "-AUTHORIZED" or
            ' "-1" that the column name does not have.
            Select Case parTextBoxFieldName
                Case "INVOICE_NUMBER"
                    ' The column is first checked through the name indexer with IsDBNull. AndAlso
                    ' then reads the property only when the value is not null. A stored "." is
                    ' treated the same as null, so a row holding "." prints "-".
                    If IsDBNull(parPCore.RowData("INVOICE_NUMBER")) = False AndAlso parPCore.RowData.INVOICE_NUMBER <> "." Then
                        Return parPCore.RowData.INVOICE_NUMBER.ToString
                    Else
                        Return "-"
                    End If
                Case "VEHICLE_LICENSE_NUMBER"
                    If IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) = False AndAlso parPCore.RowData.VEHICLE_LICENSE_NUMBER <> "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString
                    Else
                        Return "-"
                    End If
                Case "VEHICLE_LICENSE_STATE"
                    If IsDBNull(parPCore.RowData("VEHICLE_LICENSE_STATE")) = False AndAlso parPCore.RowData.VEHICLE_LICENSE_STATE <> "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_STATE.ToString
                    Else
                        Return "-"
                    End If
                Case "VEHICLE_LICENSE_YEAR"
                    If IsDBNull(parPCore.RowData("VEHICLE_LICENSE_YEAR")) = False AndAlso parPCore.RowData.VEHICLE_LICENSE_YEAR <> "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_YEAR.ToString
                    Else
                        Return "-"
                    End If
                Case "VEHICLE_VIN"
                    ' Same guard as the other text columns: a VIN stored as "." or left null
                    ' appears on the form as "-", never as a blank.
                    If IsDBNull(parPCore.RowData("VEHICLE_VIN")) = False AndAlso parPCore.RowData.VEHICLE_VIN <> "." Then
                        Return parPCore.RowData.VEHICLE_VIN.ToString
                    Else
                        Return "-"
                    End If
                Case "VEHICLE_ENGINE_NUMBER"
                    If IsDBNull(parPCore.RowData("VEHICLE_ENGINE_NUMBER")) = False AndAlso parPCore.RowData.VEHICLE_ENGINE_NUMBER <> "." Then
                        Return parPCore.RowData.VEHICLE_ENGINE_NUMBER.ToString
                    Else
                        Return "-"
                    End If
                Case "VEHICLE_YEAR"
                    If IsDBNull(parPCore.RowData("VEHICLE_YEAR")) = False AndAlso parPCore.RowData.VEHICLE_YEAR <> "." Then
                        Return parPCore.RowData.VEHICLE_YEAR.ToString
                    Else
                        Return "-"
                    End If
                Case "VEHICLE_MODEL"
                    If IsDBNull(parPCore.RowData("VEHICLE_MODEL")) = False AndAlso parPCore.RowData.VEHICLE_MODEL <> "." Then
                        Return parPCore.RowData.VEHICLE_MODEL.ToString
                    Else
                        Return "-"
                    End If
                Case "VEHICLE_BODY"
                    If IsDBNull(parPCore.RowData("VEHICLE_BODY")) = False AndAlso parPCore.RowData.VEHICLE_BODY <> "." Then
                        Return parPCore.RowData.VEHICLE_BODY.ToString
                    Else
                        Return "-"
                    End If
                Case "IMPOUND_START-AUTHORIZED"
                    ' The string literal is converted to a date for the comparison, so only
                    ' impound starts after 1/2/1901 are printed, in short-date form. A value of
                    ' 1/2/1901 or earlier prints "-", the same as a null column.
                    If IsDBNull(parPCore.RowData("IMPOUND_START")) = False AndAlso parPCore.RowData.IMPOUND_START > "1/2/1901" Then
                        Return parPCore.RowData.IMPOUND_START.ToShortDateString
                    Else
                        Return "-"
                    End If
                Case "IMPOUND_END-STORAGE"
                    If IsDBNull(parPCore.RowData("IMPOUND_END")) = False AndAlso parPCore.RowData.IMPOUND_END > "1/2/1901" Then
                        Return parPCore.RowData.IMPOUND_END.ToShortDateString
                    Else
                        Return "-"
                    End If
                Case "IMPOUND_START-SERVICES"
                    ' This case reads the same IMPOUND_START column as the "-AUTHORIZED" and
                    ' "-POSSESSION" fields, so the three boxes always show the same date. A change
                    ' to that column's handling should be made in all three cases.
                    If IsDBNull(parPCore.RowData("IMPOUND_START")) = False AndAlso parPCore.RowData.IMPOUND_START > "1/2/1901" Then
                        Return parPCore.RowData.IMPOUND_START.ToShortDateString
                    Else
                        Return "-"
                    End If
                Case "VEHICLE_MAKE"
                    If IsDBNull(parPCore.RowData("VEHICLE_MAKE")) = False AndAlso parPCore.RowData.VEHICLE_MAKE <> "." Then
                        Return parPCore.RowData.VEHICLE_MAKE.ToString
                    Else
                        Return "-"
                    End If
                Case "IMPOUND_START-POSSESSION"
                    If IsDBNull(parPCore.RowData("IMPOUND_START")) = False AndAlso parPCore.RowData.IMPOUND_START > "1/2/1901" Then
                        Return parPCore.RowData.IMPOUND_START.ToShortDateString
                    Else
                        Return "-"
                    End If
                Case "calc_PRINT_DATE"
                    ' Uses the machine's current date and time at the moment the form is filled,
                    ' not a value stored in the row. It is formatted as a short date in the
                    ' current culture.
                    Return Now.ToShortDateString
                Case "AUCTION_NAME"
                    If IsDBNull(parPCore.RowData("AUCTION_NAME")) = False AndAlso parPCore.RowData.AUCTION_NAME <> "." Then
                        Return parPCore.RowData.AUCTION_NAME.ToString
                    Else
                        Return "-"
                    End If
                Case "AUCTION_DATE"
                    ' The auction date uses the same 1/2/1901 threshold as the impound dates. A
                    ' null or earlier date prints "-".
                    If IsDBNull(parPCore.RowData("AUCTION_DATE")) = False AndAlso parPCore.RowData.AUCTION_DATE > "1/2/1901" Then
                        Return parPCore.RowData.AUCTION_DATE.ToShortDateString
                    Else
                        Return "-"
                    End If
                Case "AUCTION_NAME_STREET"
                    If IsDBNull(parPCore.RowData("AUCTION_NAME_STREET")) = False AndAlso parPCore.RowData.AUCTION_NAME_STREET <> "." Then
                        Return parPCore.RowData.AUCTION_NAME_STREET.ToString
                    Else
                        Return "-"
                    End If
                Case "AUCTION_NAME_CITY"
                    If IsDBNull(parPCore.RowData("AUCTION_NAME_CITY")) = False AndAlso parPCore.RowData.AUCTION_NAME_CITY <> "." Then
                        Return parPCore.RowData.AUCTION_NAME_CITY.ToString
                    Else
                        Return "-"
                    End If
                Case "AUCTION_NAME_STATE"
                    If IsDBNull(parPCore.RowData("AUCTION_NAME_STATE")) = False AndAlso parPCore.RowData.AUCTION_NAME_STATE <> "." Then
                        Return parPCore.RowData.AUCTION_NAME_STATE.ToString
                    Else
                        Return "-"
                    End If
                Case "AUCTION_NAME_ZIP"
                    If IsDBNull(parPCore.RowData("AUCTION_NAME_ZIP")) = False AndAlso parPCore.RowData.AUCTION_NAME_ZIP <> "." Then
                        Return parPCore.RowData.AUCTION_NAME_ZIP.ToString
                    Else
                        Return "-"
                    End If
                Case "PAYMENT_BASE_AMOUNT"
                    ' Only a database null is checked here. This numeric column has no "." test.
                    If IsDBNull(parPCore.RowData("PAYMENT_BASE_AMOUNT")) = False Then
                        ' Formats the amount as currency in the current culture, then removes the
                        ' dollar sign. Under en-US, 1234.5 becomes "$1,234.50" and is returned as
                        ' "1,234.50".
                        Return parPCore.RowData.PAYMENT_BASE_AMOUNT.ToString("c").Replace("$", "")
                    Else
                        Return "-"
                    End If
                Case "calc_TOWING_FEES"
                    ' The pcalc_ helpers return strings that may contain "$". Every "$" is removed
                    ' from them, so these fee and total fields print bare amounts like
                    ' PAYMENT_BASE_AMOUNT.
                    Return pcalc_TOWING_FEES_CA(parPCore).Replace("$", "")
                Case "calc_STORAGE_CHARGES"
                    Return pcalc_STORAGE_CHARGES_CAAuction(parPCore).Replace("$", "")
                Case "calc_LIEN_FEE"
                    Return pcalc_LIEN_FEE_Full(parPCore).Replace("$", "")
                Case "calc_TOTAL_LIEN"
                    Return pcalc_TOTAL_LIEN_CA(parPCore).Replace("$", "")
                Case "calc_TOTAL_BALANCE"
                    Return pcalc_TOTAL_BALANCE_CA(parPCore).Replace("$", "")

                Case "COMPANY_NAME"
                    If IsDBNull(parPCore.RowData("COMPANY_NAME")) = False AndAlso parPCore.RowData.COMPANY_NAME <> "." Then
                        Return parPCore.RowData.COMPANY_NAME.ToString
                    Else
                        Return "-"
                    End If
                Case "calc_PHONE_PREFIX-1"
                    ' The phone parts come straight from the pcalc_ helpers, with no "$" removal
                    ' and no "-" substitution in this method.
                    Return pcalc_PHONE_PREFIX(parPCore)
                Case "calc_PHONE_BASE-1"
                    Return pcalc_PHONE_BASE(parPCore)
                Case "STREET_ZIP"
                    If IsDBNull(parPCore.RowData("STREET_ZIP")) = False AndAlso parPCore.RowData.STREET_ZIP <> "." Then
                        Return parPCore.RowData.STREET_ZIP.ToString
                    Else
                        Return "-"
                    End If
                Case "STREET_STATE"
                    If IsDBNull(parPCore.RowData("STREET_STATE")) = False AndAlso parPCore.RowData.STREET_STATE <> "." Then
                        Return parPCore.RowData.STREET_STATE.ToString
                    Else
                        Return "-"
                    End If
                Case "STREET_CITY"
                    If IsDBNull(parPCore.RowData("STREET_CITY")) = False AndAlso parPCore.RowData.STREET_CITY <> "." Then
                        Return parPCore.RowData.STREET_CITY.ToString
                    Else
                        Return "-"
                    End If
                Case "STREET_ADDRESS"
                    If IsDBNull(parPCore.RowData("STREET_ADDRESS")) = False AndAlso parPCore.RowData.STREET_ADDRESS <> "." Then
                        Return parPCore.RowData.STREET_ADDRESS.ToString
                    Else
                        Return "-"
                    End If
                Case "calc_RTTO"
                    ' Although the field name starts with calc_, the value is read directly from
                    ' the RTTO column. It uses the same null and "." guard as the plain text
                    ' columns.
                    If IsDBNull(parPCore.RowData("RTTO")) = False AndAlso parPCore.RowData.RTTO <> "." Then
                        Return parPCore.RowData.RTTO.ToString
                    Else
                        Return "-"
                    End If
                Case Else
                    ' An unknown field name returns an empty string, which keeps it distinct from
                    ' "-". That "-" means a known field whose data is missing.
                    Return ""
            End Select

        End Function


#End Region


    End Class


End Module
