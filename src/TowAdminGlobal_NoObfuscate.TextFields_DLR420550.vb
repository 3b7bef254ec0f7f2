' Fills the text boxes of a WA form with strings taken from one pcalc_Core record, keyed by each
' box's field name. A single Select Case maps each name to a column of RowData or to a fixed
' value. Text columns print as they are, unless they are DB null or hold the "." placeholder,
' which print "-". Date columns print in short form only when later than the 1/2/1901 cutoff. The
' lien prints as a number, and some fields always come back empty.
Imports System.Drawing.Printing
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Web.Mail
Imports System.Reflection

Partial Module TowAdminGlobal_NoObfuscate
    Partial Public Class PDFDocumentProcessing
#Region "WA Processing"
        ''' <summary>
        ''' Returns the text for one text box. parPCore and its RowData must be set, since no null
        ''' check is made on either. In each guarded case the column is first tested through the
        ''' string indexer, and AndAlso stops there on DB null, so the typed property is read only
        ''' when the column holds a value.
        ''' </summary>
        Private Function GetTextField_PDF_WA_DLR420550_R1118(ByVal parTextBoxFieldName As String, ByVal parPCore As TowAdminWA.pcalc_Core) As String
            Select Case parTextBoxFieldName
                Case "INVOICE_NUMBER"
                    ' A value of exactly "." counts as missing. For example, INVOICE_NUMBER "."
                    ' gives "-", and "A1023" gives "A1023".
                    If Not IsDBNull(parPCore.RowData("INVOICE_NUMBER")) AndAlso parPCore.RowData.INVOICE_NUMBER <> "." Then
                        Return "" & parPCore.RowData.INVOICE_NUMBER.ToString
                    Else
                        Return "-"
                    End If
                ' The case labels must match the form's field names as written, including mixed
                ' forms such as "name", "Address" and "ZIP code".
                Case "name"
                    If Not IsDBNull(parPCore.RowData("COMPANY_NAME")) AndAlso parPCore.RowData.COMPANY_NAME <> "." Then
                        Return parPCore.RowData.COMPANY_NAME.ToString
                    Else
                        Return "-"
                    End If
                Case "Address"
                    If Not IsDBNull(parPCore.RowData("STREET_ADDRESS")) AndAlso parPCore.RowData.STREET_ADDRESS <> "." Then
                        Return parPCore.RowData.STREET_ADDRESS.ToString
                    Else
                        Return "-"
                    End If
                Case "dateStored"
                    ' The string "1/2/1901" is turned into a Date for this comparison, so any
                    ' impound end on or before that day prints "-". For example, 3/15/2020 prints
                    ' in the current culture's short date form. How the string parses depends on
                    ' the current culture, so under a day-first culture the cutoff becomes 1
                    ' February 1901.
                    If Not IsDBNull(parPCore.RowData("IMPOUND_END")) AndAlso parPCore.RowData.IMPOUND_END > "1/2/1901" Then
                        Return parPCore.RowData.IMPOUND_END.ToShortDateString
                    Else
                        Return "-"
                    End If
                Case "vin"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_VIN")) AndAlso parPCore.RowData.VEHICLE_VIN <> "." Then
                        Return parPCore.RowData.VEHICLE_VIN.ToString
                    Else
                        Return "-"
                    End If
                Case "model"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_MODEL")) AndAlso parPCore.RowData.VEHICLE_MODEL <> "." Then
                        Return parPCore.RowData.VEHICLE_MODEL.ToString
                    Else
                        Return "-"
                    End If
                ' The purchaser name, street, city, state and ZIP fields, and "dl", are all read
                ' from the AUCTION_* columns of the same row.
                Case "purchaser"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME")) AndAlso parPCore.RowData.AUCTION_NAME <> "." Then
                        Return parPCore.RowData.AUCTION_NAME.ToString
                    Else
                        Return "-"
                    End If
                Case "purchaserAddress"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME_STREET")) AndAlso parPCore.RowData.AUCTION_NAME_STREET <> "." Then
                        Return parPCore.RowData.AUCTION_NAME_STREET.ToString
                    Else
                        Return "-"
                    End If
                Case "purchaserCity"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME_CITY")) AndAlso parPCore.RowData.AUCTION_NAME_CITY <> "." Then
                        Return parPCore.RowData.AUCTION_NAME_CITY.ToString
                    Else
                        Return "-"
                    End If
                Case "saleDate"
                    ' The sale date uses the same 1/2/1901 cutoff as dateStored, so an auction
                    ' date on or before it prints "-".
                    If Not IsDBNull(parPCore.RowData("AUCTION_DATE")) AndAlso parPCore.RowData.AUCTION_DATE > "1/2/1901" Then
                        Return parPCore.RowData.AUCTION_DATE.ToShortDateString
                    Else
                        Return "-"
                    End If
                Case "dl"
                    If Not IsDBNull(parPCore.RowData("AUCTION_DRIVER_LICENSE")) AndAlso parPCore.RowData.AUCTION_DRIVER_LICENSE <> "." Then
                        Return parPCore.RowData.AUCTION_DRIVER_LICENSE.ToString
                    Else
                        Return "-"
                    End If
                Case "purchaserState"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME_STATE")) AndAlso parPCore.RowData.AUCTION_NAME_STATE <> "." Then
                        Return parPCore.RowData.AUCTION_NAME_STATE.ToString
                    Else
                        Return "-"
                    End If
                Case "purchaserZIP"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME_ZIP")) AndAlso parPCore.RowData.AUCTION_NAME_ZIP <> "." Then
                        Return parPCore.RowData.AUCTION_NAME_ZIP.ToString
                    Else
                        Return "-"
                    End If
                Case "bodyStyle"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_BODY")) AndAlso parPCore.RowData.VEHICLE_BODY <> "." Then
                        Return parPCore.RowData.VEHICLE_BODY.ToString
                    Else
                        Return "-"
                    End If
                Case "plate"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) AndAlso parPCore.RowData.VEHICLE_LICENSE_NUMBER <> "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString
                    Else
                        Return "-"
                    End If
                Case "vehState"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_STATE")) AndAlso parPCore.RowData.VEHICLE_LICENSE_STATE <> "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_STATE.ToString
                    Else
                        Return "-"
                    End If
                Case "year"
                    ' VEHICLE_YEAR is checked against "." like the text columns, so a year is
                    ' printed as stored with no range check.
                    If Not IsDBNull(parPCore.RowData("VEHICLE_YEAR")) AndAlso parPCore.RowData.VEHICLE_YEAR <> "." Then
                        Return parPCore.RowData.VEHICLE_YEAR.ToString
                    Else
                        Return "-"
                    End If
                Case "make"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_MAKE")) AndAlso parPCore.RowData.VEHICLE_MAKE <> "." Then
                        Return parPCore.RowData.VEHICLE_MAKE.ToString
                    Else
                        Return "-"
                    End If
                Case "dateAbandoned"
                    ' This is the only computed date. It comes from the impound end, hold time and
                    ' payment deposit; a null in any of the three prints a dash.
                    If IsDBNull(parPCore.RowData("IMPOUND_END")) OrElse IsDBNull(parPCore.RowData("HOLD_TIME")) OrElse IsDBNull(parPCore.RowData("PAYMENT_DEPOSIT")) Then
                        Return "-"
                    End If
                    ' Unlike dateStored, no 1/2/1901 cutoff is applied to IMPOUND_END here. Any
                    ' non-null impound end, hold time and deposit are passed on, and whatever
                    ' WA_AbandonedDate returns is printed.
                    Return TowAdminWA.WA_AbandonedDate(parPCore.RowData.IMPOUND_END, parPCore.RowData.HOLD_TIME, parPCore.RowData.PAYMENT_DEPOSIT)
                Case "reportDate"
                    ' The value comes from the clock when the form is filled, not from the row, so
                    ' the same record printed on different days shows different dates.
                    Return Now.ToShortDateString
                ' The RTTO number follows the same null and "." rule as the text columns.
                Case "RTTOnum"
                    If Not IsDBNull(parPCore.RowData("RTTO")) AndAlso parPCore.RowData.RTTO <> "." Then
                        Return parPCore.RowData.RTTO.ToString
                    Else
                        Return "-"
                    End If
                Case "agency"
                    If Not IsDBNull(parPCore.RowData("AGENCY_NAME")) AndAlso parPCore.RowData.AGENCY_NAME <> "." Then
                        Return parPCore.RowData.AGENCY_NAME.ToString
                    Else
                        Return "-"
                    End If
                Case "City"
                    If Not IsDBNull(parPCore.RowData("STREET_CITY")) AndAlso parPCore.RowData.STREET_CITY <> "." Then
                        Return parPCore.RowData.STREET_CITY.ToString
                    Else
                        Return "-"
                    End If
                Case "State"
                    If Not IsDBNull(parPCore.RowData("STREET_STATE")) AndAlso parPCore.RowData.STREET_STATE <> "." Then
                        Return parPCore.RowData.STREET_STATE.ToString
                    Else
                        Return "-"
                    End If
                Case "ZIP code"
                    If Not IsDBNull(parPCore.RowData("STREET_ZIP")) AndAlso parPCore.RowData.STREET_ZIP <> "." Then
                        Return parPCore.RowData.STREET_ZIP.ToString
                    Else
                        Return "-"
                    End If
                ' The phone and fax fields read the company's contact columns and print "-" when
                ' they are missing.
                Case "phone"
                    If Not IsDBNull(parPCore.RowData("COMPANY_PHONE")) AndAlso parPCore.RowData.COMPANY_PHONE <> "." Then
                        Return parPCore.RowData.COMPANY_PHONE.ToString
                    Else
                        Return "-"
                    End If
                Case "lien"
                    ' The lien is not guarded for DB null or ".", so it never prints "-". N2 gives
                    ' grouping and two decimals, so 1234.5 becomes "1,234.50" in a US-style
                    ' culture.
                    Return Format(parPCore.LienNoTax, "N2")
                Case "salePrice"
                    ' These six sale and remittance fields always return an empty string rather
                    ' than the "-" used for missing data, so their boxes print blank whatever the
                    ' row holds.
                    Return ""
                Case "tax"
                    Return ""
                Case "collected"
                    Return ""
                Case "surplus"
                    Return ""
                Case "datePlace"
                    Return ""
                Case "dateRemitted"
                    Return ""
                Case "fax"
                    If Not IsDBNull(parPCore.RowData("COMPANY_FAX")) AndAlso parPCore.RowData.COMPANY_FAX <> "." Then
                        Return parPCore.RowData.COMPANY_FAX.ToString
                    Else
                        Return "-"
                    End If
                ' "Reader" is matched only to give an empty string, the same result as an unknown
                ' name.
                Case "Reader"
                    Return ""
                ' An unlisted name returns an empty string and raises no error. A text box that is
                ' renamed on the form, or misspelled here, therefore prints blank rather than
                ' failing.
                Case Else
                    Return ""
            End Select
        End Function
#End Region

    End Class

End Module
