' Maps the name of a fillable PDF form field to the text that goes into it, for two separate form
' layouts, with one private function for each. Each function takes one field name and one
' pcalc_Core record. It reads either a column of the record's RowData or a computed amount on it,
' and returns a string. Neither function keeps state or touches anything but its arguments, so
' fields can be requested in any order, and repeatedly, with the same result, except for the
' current-date field.
Option Explicit On
Option Strict On
Imports System.Reflection
Imports System.Data.SqlClient
Imports TowAdmin.GlobalDeclarations
Imports System.IO.Path
Imports System.Xml.Serialization
Imports System.Web.Script.Serialization
Imports System.Security.Cryptography
Imports TowAdmin.TowAdminGlobal_NoObfuscate.PDFDocumentProcessing
Partial Module TowAdminGlobal_NoObfuscate

    Partial Public Class PDFDocumentProcessing

        ''' <summary>
        ''' Returns text for the field specified by the call; if no match is found, then "" is returned
        ''' </summary>
        ''' <param name="parTextBoxFieldName">The name of the field on the form that's being populated with data</param>
        ''' <param name="parPCore">The data object</param>
        ''' <returns>The appropriate data from the data object based on the name or "" if there is no match</returns>
        Private Function GetTextField_PDF_WA_DLR430504_R0816(ByVal parTextBoxFieldName As String, ByVal parPCore As TowAdminWA.pcalc_Core) As String

            ' Each text column follows one pattern: DBNull or a lone "." both mean no value and
            ' produce "-", so such boxes are visibly marked rather than left blank. AndAlso stops
            ' before the typed property is read when the column is DBNull.
            Select Case parTextBoxFieldName
                Case "INVOICE_NUMBER"
                    If Not IsDBNull(parPCore.RowData("INVOICE_NUMBER")) AndAlso parPCore.RowData.INVOICE_NUMBER <> "." Then
                        Return "" & parPCore.RowData.INVOICE_NUMBER.ToString
                    Else
                        Return "-"
                    End If
                Case "Operator name"
                    If Not IsDBNull(parPCore.RowData("COMPANY_NAME")) AndAlso parPCore.RowData.COMPANY_NAME <> "." Then
                        Return parPCore.RowData.COMPANY_NAME.ToString
                    Else
                        Return "-"
                    End If
                Case "rttoNum"
                    If Not IsDBNull(parPCore.RowData("RTTO")) AndAlso parPCore.RowData.RTTO <> "." Then
                        Return parPCore.RowData.RTTO.ToString
                    Else
                        Return "-"
                    End If
                ' These two boxes are listed but always come back blank, the same result as Case
                ' Else.
                Case "EmailAddress"
                    Return ""
                Case "ubi"
                    Return ""
                Case "License1"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) AndAlso parPCore.RowData.VEHICLE_LICENSE_NUMBER <> "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString
                    Else
                        Return "-"
                    End If
                ' Only the first of each numbered trio (License, Bid, Lien, Surplus, vin, Make,
                ' Year) is filled. The 2 and 3 variants always return "", so the form shows a
                ' single vehicle.
                Case "License2"
                    Return ""
                Case "License3"
                    Return ""
                Case "Bid1"
                    ' This is a numeric column, so only DBNull is tested and there is no "."
                    ' comparison. "N2" gives two decimals with group separators in the current
                    ' culture, e.g. 1234.5 becomes "1,234.50".
                    If Not IsDBNull(parPCore.RowData("PAYMENT_BASE_AMOUNT")) Then
                        Return Format(parPCore.RowData.PAYMENT_BASE_AMOUNT, "N2").ToString
                    Else
                        Return "-"
                    End If
                Case "Bid2"
                    Return ""
                Case "Bid3"
                    Return ""
                Case "Lien1"
                    ' LienNoTax is read straight from the record with no null test, so a value of
                    ' 0 prints as "0.00", not "-".
                    Return Format(parPCore.LienNoTax, "N2").ToString
                Case "Lien2"
                    Return ""
                Case "Lien3"
                    Return ""
                Case "Surplus1"
                    ' SurplusFunds also feeds "Total surplus" below, so the two boxes always print
                    ' the same figure.
                    Return Format(parPCore.SurplusFunds, "N2").ToString
                Case "Surplus2"
                    Return ""
                Case "Surplus3"
                    Return ""
                Case "vin1"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_VIN")) AndAlso parPCore.RowData.VEHICLE_VIN <> "." Then
                        Return parPCore.RowData.VEHICLE_VIN.ToString
                    Else
                        Return "-"
                    End If
                Case "vin2"
                    Return ""
                Case "vin3"
                    Return ""
                Case "Make1"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_MAKE")) AndAlso parPCore.RowData.VEHICLE_MAKE <> "." Then
                        Return parPCore.RowData.VEHICLE_MAKE.ToString
                    Else
                        Return "-"
                    End If
                Case "Make2"
                    Return ""
                Case "Make3"
                    Return ""
                Case "Year1"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_YEAR")) AndAlso parPCore.RowData.VEHICLE_YEAR <> "." Then
                        Return parPCore.RowData.VEHICLE_YEAR.ToString
                    Else
                        Return "-"
                    End If
                Case "Year2"
                    Return ""
                Case "Year3"
                    Return ""
                Case "Total surplus"
                    Return Format(parPCore.SurplusFunds, "N2").ToString
                Case "Date remitted"
                    ' This value comes from the clock at the moment of the call, not from the
                    ' record, in the current culture's short date form. Generating the form on
                    ' another day therefore changes this box.
                    Return Now.ToShortDateString
                ' Any unmatched name, including a misspelled one, yields "" with no error, so a
                ' renamed form field silently goes blank.
                Case Else
                    Return ""
            End Select

        End Function

        ''' <summary>
        ''' Fills a second form layout from the same kind of record. It keeps the same "-" rule for
        ''' missing or "." text columns but reads no computed amounts and no date.
        ''' </summary>
        Private Function GetTextField_PDF_WA_DLR430506_R0815(ByVal parTextBoxFieldName As String, ByVal parPCore As TowAdminWA.pcalc_Core) As String

            ' Field names here are lowercase phrases with spaces, unlike those of the first
            ' function, so each function serves only its own form. "INVOICE_NUMBER" is the one
            ' name the two share.
            Select Case parTextBoxFieldName
                Case "INVOICE_NUMBER"
                    If Not IsDBNull(parPCore.RowData("INVOICE_NUMBER")) AndAlso parPCore.RowData.INVOICE_NUMBER <> "." Then
                        Return "" & parPCore.RowData.INVOICE_NUMBER.ToString
                    Else
                        Return "-"
                    End If
                Case "vehicle license"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) AndAlso parPCore.RowData.VEHICLE_LICENSE_NUMBER <> "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString
                    Else
                        Return "-"
                    End If
                Case "vehicle state"
                    ' VEHICLE_LICENSE_STATE here and VEHICLE_MODEL below are read only by this
                    ' function, not by the first one.
                    If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_STATE")) AndAlso parPCore.RowData.VEHICLE_LICENSE_STATE <> "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_STATE.ToString
                    Else
                        Return "-"
                    End If
                Case "vehicle vin"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_VIN")) AndAlso parPCore.RowData.VEHICLE_VIN <> "." Then
                        Return parPCore.RowData.VEHICLE_VIN.ToString
                    Else
                        Return "-"
                    End If
                Case "vehicle make"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_MAKE")) AndAlso parPCore.RowData.VEHICLE_MAKE <> "." Then
                        Return parPCore.RowData.VEHICLE_MAKE.ToString
                    Else
                        Return "-"
                    End If
                Case "vehicle model"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_MODEL")) AndAlso parPCore.RowData.VEHICLE_MODEL <> "." Then
                        Return parPCore.RowData.VEHICLE_MODEL.ToString
                    Else
                        Return "-"
                    End If
                Case "vehicle year"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_YEAR")) AndAlso parPCore.RowData.VEHICLE_YEAR <> "." Then
                        Return parPCore.RowData.VEHICLE_YEAR.ToString
                    Else
                        Return "-"
                    End If
                ' Every redeem and seeking box returns "", the same result as Case Else. They are
                ' listed so that each field of the form has its own case.
                Case "redeem name"
                    Return ""
                Case "redeem address"
                    Return ""
                Case "redeem city"
                    Return ""
                Case "redeem state"
                    Return ""
                Case "redeem zip"
                    Return ""
                Case "redeem phone"
                    Return ""
                Case "redeem date"
                    Return ""
                Case "seeking name"
                    Return ""
                Case "seeking address"
                    Return ""
                Case "seeking city"
                    Return ""
                Case "seeking state"
                    Return ""
                Case "seeking zip"
                    Return ""
                Case "seeking phone"
                    Return ""
                Case "seeking date"
                    Return ""
                Case Else
                    Return ""
            End Select

        End Function

    End Class

End Module
