' Supplies the text for named fields of two form layouts from the record in parPCore.RowData: each
' function takes a field name and returns the string to print in that field. Each mapped field
' follows the same steps: test the column by name for a database null, then read the typed
' property and check it for a placeholder, yielding either the column's text or a dash. Unmapped
' fields, and names the Select does not list, come back as an empty string. The functions keep no
' state between calls, so apart from reportDate the result depends only on the field name and the
' row.
Partial Module TowAdminGlobal_NoObfuscate

    Partial Public Class PDFDocumentProcessing

        ''' <summary>
        ''' Maps one field name of the first layout to its printed value. The name must match a Case
        ''' label, spaces included, as with "ZIP code"; a name with no matching label falls to Case
        ''' Else and prints blank rather than raising an error. parPCore and its RowData are read
        ''' directly, so both must be set before the call.
        ''' </summary>
        Private Function GetTextField_PDF_WA_DLR420550_R1118_v2(parTextBoxFieldName As String, parPCore As pcalc_Core) As String
            Select  Case parTextBoxFieldName
                Case "INVOICE_NUMBER"
                    ' The null test goes through the string indexer, and the typed property is
                    ' read only after the column is known not to be null. Both a null and a stored
                    ' "." end up as "-", so a missing value and the placeholder print the same
                    ' way.
                    If Not IsDBNull(parPCore.RowData("INVOICE_NUMBER")) Then
                        If parPCore.RowData.INVOICE_NUMBER <> "." Then
                            ' The empty-string concatenation leaves the text unchanged; the result
                            ' is the same as ToString alone, as in the other branches.
                            Return "" & parPCore.RowData.INVOICE_NUMBER.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                ' name, Address, City, State, ZIP code, phone and fax all draw on the COMPANY and
                ' STREET columns of the row, while the purchaser fields below use a separate
                ' column group.
                Case "name"
                    If Not IsDBNull(parPCore.RowData("COMPANY_NAME")) Then
                        If parPCore.RowData.COMPANY_NAME <> "." Then
                            Return parPCore.RowData.COMPANY_NAME.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "Address"
                    If Not IsDBNull(parPCore.RowData("STREET_ADDRESS")) Then
                        If parPCore.RowData.STREET_ADDRESS <> "." Then
                            Return parPCore.RowData.STREET_ADDRESS.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "dateStored"
                    If Not IsDBNull(parPCore.RowData("IMPOUND_END")) Then
                        ' Date columns use a cutoff instead of the "." placeholder: only a value
                        ' strictly later than 1/2/1901 prints, in the current culture's short date
                        ' format. A stored date equal to the cutoff, or any earlier one, is not
                        ' greater and prints "-".
                        If parPCore.RowData.IMPOUND_END > CDate("1/2/1901") Then
                            Return parPCore.RowData.IMPOUND_END.ToShortDateString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "vin"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_VIN")) Then
                        If parPCore.RowData.VEHICLE_VIN <> "." Then
                            Return parPCore.RowData.VEHICLE_VIN.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "model"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_MODEL")) Then
                        If parPCore.RowData.VEHICLE_MODEL <> "." Then
                            Return parPCore.RowData.VEHICLE_MODEL.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                ' purchaser, purchaserAddress, purchaserCity, purchaserState and purchaserZIP read
                ' the AUCTION_NAME group of columns, and dl reads AUCTION_DRIVER_LICENSE; editing
                ' these branches does not affect the company address fields.
                Case "purchaser"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME")) Then
                        If parPCore.RowData.AUCTION_NAME <> "." Then
                            Return parPCore.RowData.AUCTION_NAME.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "purchaserAddress"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME_STREET")) Then
                        If parPCore.RowData.AUCTION_NAME_STREET <> "." Then
                            Return parPCore.RowData.AUCTION_NAME_STREET.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "purchaserCity"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME_CITY")) Then
                        If parPCore.RowData.AUCTION_NAME_CITY <> "." Then
                            Return parPCore.RowData.AUCTION_NAME_CITY.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                ' Same cutoff rule as dateStored, applied to AUCTION_DATE, so a sale date at or
                ' before 1/2/1901 prints "-".
                Case "saleDate"
                    If Not IsDBNull(parPCore.RowData("AUCTION_DATE")) Then
                        If parPCore.RowData.AUCTION_DATE > CDate("1/2/1901") Then
                            Return parPCore.RowData.AUCTION_DATE.ToShortDateString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "dl"
                    If Not IsDBNull(parPCore.RowData("AUCTION_DRIVER_LICENSE")) Then
                        If parPCore.RowData.AUCTION_DRIVER_LICENSE <> "." Then
                            Return parPCore.RowData.AUCTION_DRIVER_LICENSE.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "purchaserState"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME_STATE")) Then
                        If parPCore.RowData.AUCTION_NAME_STATE <> "." Then
                            Return parPCore.RowData.AUCTION_NAME_STATE.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "purchaserZIP"
                    If Not IsDBNull(parPCore.RowData("AUCTION_NAME_ZIP")) Then
                        If parPCore.RowData.AUCTION_NAME_ZIP <> "." Then
                            Return parPCore.RowData.AUCTION_NAME_ZIP.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "bodyStyle"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_BODY")) Then
                        If parPCore.RowData.VEHICLE_BODY <> "." Then
                            Return parPCore.RowData.VEHICLE_BODY.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                ' plate and vehState describe the vehicle's registration; vehState reads
                ' VEHICLE_LICENSE_STATE, unlike the State field, which reads the company's
                ' STREET_STATE.
                Case "plate"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) Then
                        If parPCore.RowData.VEHICLE_LICENSE_NUMBER <> "." Then
                            Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "vehState"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_STATE")) Then
                        If parPCore.RowData.VEHICLE_LICENSE_STATE <> "." Then
                            Return parPCore.RowData.VEHICLE_LICENSE_STATE.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "year"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_YEAR")) Then
                        If parPCore.RowData.VEHICLE_YEAR <> "." Then
                            Return parPCore.RowData.VEHICLE_YEAR.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "make"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_MAKE")) Then
                        If parPCore.RowData.VEHICLE_MAKE <> "." Then
                            Return parPCore.RowData.VEHICLE_MAKE.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "dateAbandoned"

                    ' A null in any of the three columns prints a dash. Otherwise the raw values go
                    ' to WA_AbandonedDate with no "." test here. Whatever that function returns is
                    ' printed as is.
                    If IsDBNull(parPCore.RowData("IMPOUND_END")) OrElse IsDBNull(parPCore.RowData("HOLD_TIME")) OrElse IsDBNull(parPCore.RowData("PAYMENT_DEPOSIT")) Then
                        Return "-"
                    End If
                    ' Reached only when all three columns are non-null, because the test above
                    ' returns early on the first null it finds.
                    Return WA_AbandonedDate(parPCore.RowData.IMPOUND_END, parPCore.RowData.HOLD_TIME, parPCore.RowData.PAYMENT_DEPOSIT)
                ' reportDate ignores the row entirely and takes the machine's current date, so the
                ' same record prints a different value when run on a different day.
                Case "reportDate"
                    Return Now.ToShortDateString()
                Case "RTTOnum"
                    If Not IsDBNull(parPCore.RowData("RTTO")) Then
                        If parPCore.RowData.RTTO <> "." Then
                            Return parPCore.RowData.RTTO.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "agency"
                    If Not IsDBNull(parPCore.RowData("AGENCY_NAME")) Then
                        If parPCore.RowData.AGENCY_NAME <> "." Then
                            Return parPCore.RowData.AGENCY_NAME.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "City"
                    If Not IsDBNull(parPCore.RowData("STREET_CITY")) Then
                        If parPCore.RowData.STREET_CITY <> "." Then
                            Return parPCore.RowData.STREET_CITY.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "State"
                    If Not IsDBNull(parPCore.RowData("STREET_STATE")) Then
                        If parPCore.RowData.STREET_STATE <> "." Then
                            Return parPCore.RowData.STREET_STATE.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "ZIP code"
                    If Not IsDBNull(parPCore.RowData("STREET_ZIP")) Then
                        If parPCore.RowData.STREET_ZIP <> "." Then
                            Return parPCore.RowData.STREET_ZIP.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                Case "phone"
                    If Not IsDBNull(parPCore.RowData("COMPANY_PHONE")) Then
                        If parPCore.RowData.COMPANY_PHONE <> "." Then
                            Return parPCore.RowData.COMPANY_PHONE.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                ' The seven fields lien through dateRemitted return an empty string for every
                ' record. This differs from a mapped field with no data, which prints "-", so a
                ' blank here means no mapping rather than a missing value.
                Case "lien"
                    Return ""
                Case "salePrice"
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
                ' fax comes after the blank group in the Select but follows the same
                ' null-then-placeholder rule as phone, reading COMPANY_FAX.
                Case "fax"
                    If Not IsDBNull(parPCore.RowData("COMPANY_FAX")) Then
                        If parPCore.RowData.COMPANY_FAX <> "." Then
                            Return parPCore.RowData.COMPANY_FAX.ToString()
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                ' Reader returns the same empty string as Case Else, so this label has no effect
                ' on the output.
                Case "Reader"
                    Return ""
                Case Else
                    Return ""
            End Select

        End Function

    ''' <summary>
    ''' Maps field names of the second layout. It reuses some labels from the first function but not
    ''' their meaning: here "Address" prints blank instead of STREET_ADDRESS, and "State" reads the
    ''' vehicle's license state instead of STREET_STATE. The same field name therefore gives
    ''' different text depending on which function handles it.
    ''' </summary>
    Private Function GetTextField_PDF_WA_DLR430078_R113(parTextBoxFieldName As String, parPCore As pcalc_Core) As String

        Select  Case parTextBoxFieldName
            Case "Vehicle make"
                If Not IsDBNull(parPCore.RowData("VEHICLE_MAKE")) Then
                    If parPCore.RowData.VEHICLE_MAKE <> "." Then
                        Return parPCore.RowData.VEHICLE_MAKE.ToString()
                    Else
                        Return "-"
                    End If
                Else
                    Return "-"
                End If
            Case "License plate number"
                If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) Then
                    If parPCore.RowData.VEHICLE_LICENSE_NUMBER <> "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString()
                    Else
                        Return "-"
                    End If
                Else
                    Return "-"
                End If
            ' Address, bid and date place time always print blank in this layout, whatever the row
            ' holds.
            Case "Address"
                Return ""
            Case "bid"
                Return ""
            Case "date place time"
                Return ""
            Case "Model"
                If Not IsDBNull(parPCore.RowData("VEHICLE_MODEL")) Then
                    If parPCore.RowData.VEHICLE_MODEL <> "." Then
                        Return parPCore.RowData.VEHICLE_MODEL.ToString()
                    Else
                        Return "-"
                    End If
                Else
                    Return "-"
                End If
            Case "State"
                If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_STATE")) Then
                    If parPCore.RowData.VEHICLE_LICENSE_STATE <> "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_STATE.ToString()
                    Else
                        Return "-"
                    End If
                Else
                    Return "-"
                End If
            ' Color reads VEHICLE_COLOR, a column the first function never uses; null or "."
            ' prints "-".
            Case "Color"
                If Not IsDBNull(parPCore.RowData("VEHICLE_COLOR")) Then
                    If parPCore.RowData.VEHICLE_COLOR <> "." Then
                        Return parPCore.RowData.VEHICLE_COLOR.ToString()
                    Else
                        Return "-"
                    End If
                Else
                    Return "-"
                End If
            Case "vin"
                If Not IsDBNull(parPCore.RowData("VEHICLE_VIN")) Then
                    If parPCore.RowData.VEHICLE_VIN <> "." Then
                        Return parPCore.RowData.VEHICLE_VIN.ToString()
                    Else
                        Return "-"
                    End If
                Else
                    Return "-"
                End If
            Case "I"
                Return ""
            ' Returned without the empty-string prefix the first function uses; the printed text
            ' is the same.
            Case "INVOICE_NUMBER"
                If Not IsDBNull(parPCore.RowData("INVOICE_NUMBER")) Then
                    If parPCore.RowData.INVOICE_NUMBER <> "." Then
                        Return parPCore.RowData.INVOICE_NUMBER.ToString()
                    Else
                        Return "-"
                    End If
                Else
                    Return "-"
                End If
            ' Any name not listed above prints blank here, including labels that only the first
            ' function handles, such as "year" or "agency".
            Case Else
                Return ""
        End Select


            End Function

        End Class
    End Module
