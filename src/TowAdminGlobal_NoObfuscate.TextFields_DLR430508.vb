' Turns the name of a text box on a PDF form into the display string for that box, using the
' record held by the pcalc_Core passed in. One Select Case matches the name and reads the matching
' column from RowData, or from PropertyData for some addresses. Single-value fields give "-" when
' the column is DBNull or holds ".". Address fields join up to four parts into one line and skip
' the parts that are missing. The PRIVATE_TOW flag decides whether the person fields come from the
' agent and property data or from the agency data. The party fields and any name with no matching
' case return an empty string.
Partial Module TowAdminGlobal_NoObfuscate

    Partial Public Class PDFDocumentProcessing

        ''' <summary>
        ''' The name is compared with each case label exactly as written, including its mixed letter
        ''' case ("vin" is lower case, "Make" is capitalised), so a caller must pass the form's
        ''' field name unchanged. There is no shared state and nothing is written back; each call
        ''' reads parPCore and returns a new string.
        ''' </summary>
        Private Function GetTextField_PDF_WA_DLR430508_R0719(parTextBoxFieldName As String, parPCore As TowAdminWA.pcalc_Core) As String

            Select Case parTextBoxFieldName
                Case "INVOICE_NUMBER"
                    ' The column is first tested through the untyped Item lookup, so the typed
                    ' property is read only when the row holds a value. DBNull therefore never
                    ' reaches the comparison or ToString below.
                    If IsDBNull(parPCore.RowData.Item("INVOICE_NUMBER")) = False Then
                        ' A single "." is treated as a placeholder for "no value" and is shown the
                        ' same way as DBNull. For example, INVOICE_NUMBER "." gives "-", while
                        ' "A1023" gives "A1023". Other blank-looking values, such as an empty
                        ' string, are not caught here and are returned as they are.
                        If parPCore.RowData.INVOICE_NUMBER = "." Then
                            Return "-"
                        Else
                            ' Prefixing "" makes the result a String through concatenation, which
                            ' is the form every single-value case below returns.
                            Return "" & parPCore.RowData.INVOICE_NUMBER.ToString
                        End If
                    Else
                        Return "-"
                    End If
                Case "License number"
                    If IsDBNull(parPCore.RowData.Item("VEHICLE_LICENSE_NUMBER")) = False Then
                        If parPCore.RowData.VEHICLE_LICENSE_NUMBER = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString
                        End If
                    Else
                        Return "-"
                    End If
                Case "State"
                    If IsDBNull(parPCore.RowData.Item("VEHICLE_LICENSE_STATE")) = False Then
                        If parPCore.RowData.VEHICLE_LICENSE_STATE = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.VEHICLE_LICENSE_STATE.ToString
                        End If
                    Else
                        Return "-"
                    End If
                ' The "To", "Address", "Where", "City Town" and "Street address" boxes follow the
                ' same DBNull-or-"." rule as above. Their box labels differ from the column names,
                ' so the column name in each case is the only link between box and data.
                Case "To"
                    If IsDBNull(parPCore.RowData.Item("COURT_NAME")) = False Then
                        If parPCore.RowData.COURT_NAME = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.COURT_NAME.ToString
                        End If
                    Else
                        Return "-"
                    End If
                Case "Address"
                    If IsDBNull(parPCore.RowData.Item("COURT_ADDRESS")) = False Then
                        If parPCore.RowData.COURT_ADDRESS = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.COURT_ADDRESS.ToString
                        End If
                    Else
                        Return "-"
                    End If
                Case "Where"
                    If IsDBNull(parPCore.RowData.Item("IMPOUND_LOC")) = False Then
                        If parPCore.RowData.IMPOUND_LOC = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.IMPOUND_LOC.ToString
                        End If
                    Else
                        Return "-"
                    End If
                Case "City Town"
                    If IsDBNull(parPCore.RowData.Item("IMPOUND_LOC_CITY")) = False Then
                        If parPCore.RowData.IMPOUND_LOC_CITY = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.IMPOUND_LOC_CITY.ToString
                        End If
                    Else
                        Return "-"
                    End If
                Case "Street address"
                    If IsDBNull(parPCore.RowData.Item("IMPOUND_LOC_ST_ADD")) = False Then
                        If parPCore.RowData.IMPOUND_LOC_ST_ADD = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.IMPOUND_LOC_ST_ADD.ToString
                        End If
                    Else
                        Return "-"
                    End If
                ' The impound date uses a date threshold instead of the "." placeholder. Only
                ' values strictly later than the CDate literal are printed, and earlier or equal
                ' dates show "-".
                Case "Date of impound"
                    If IsDBNull(parPCore.RowData.Item("IMPOUND_END")) = False Then
                        ' Worked example: an IMPOUND_END of 3/15/2020 passes and is printed by
                        ' ToShortDateString, in the current culture's short date pattern. An
                        ' IMPOUND_END of 1/1/1901 fails the comparison and gives "-".
                        If parPCore.RowData.IMPOUND_END > CDate("1/2/1901") Then
                            Return "" & parPCore.RowData.IMPOUND_END.ToShortDateString
                        Else
                            Return "-"
                        End If
                    Else
                        Return "-"
                    End If
                ' The ZIP, VIN, make, model and year boxes all use the plain placeholder rule.
                ' VEHICLE_YEAR is compared with "." as well, so a year value goes through the same
                ' text comparison as the other fields.
                Case "ZIP code"
                    If IsDBNull(parPCore.RowData.Item("IMPOUND_LOC_ZIP")) = False Then
                        If parPCore.RowData.IMPOUND_LOC_ZIP = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.IMPOUND_LOC_ZIP.ToString
                        End If
                    Else
                        Return "-"
                    End If
                Case "vin"
                    If IsDBNull(parPCore.RowData.Item("VEHICLE_VIN")) = False Then
                        If parPCore.RowData.VEHICLE_VIN = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.VEHICLE_VIN.ToString
                        End If
                    Else
                        Return "-"
                    End If
                Case "Make"
                    If IsDBNull(parPCore.RowData.Item("VEHICLE_MAKE")) = False Then
                        If parPCore.RowData.VEHICLE_MAKE = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.VEHICLE_MAKE.ToString
                        End If
                    Else
                        Return "-"
                    End If
                Case "Model"
                    If IsDBNull(parPCore.RowData.Item("VEHICLE_MODEL")) = False Then
                        If parPCore.RowData.VEHICLE_MODEL = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.VEHICLE_MODEL.ToString
                        End If
                    Else
                        Return "-"
                    End If
                Case "Year"
                    If IsDBNull(parPCore.RowData.Item("VEHICLE_YEAR")) = False Then
                        If parPCore.RowData.VEHICLE_YEAR = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.VEHICLE_YEAR.ToString
                        End If
                    Else
                        Return "-"
                    End If
                ' PRIVATE_TOW decides whose name appears: AGENT_NAME when it is True, AGENCY_NAME
                ' otherwise. The flag itself is read without a DBNull check, unlike the columns it
                ' chooses between.
                Case "person Name"
                    If parPCore.RowData.PRIVATE_TOW = True Then
                        If IsDBNull(parPCore.RowData.Item("AGENT_NAME")) = False Then
                            If parPCore.RowData.AGENT_NAME = "." Then
                                Return "-"
                            Else
                                Return "" & parPCore.RowData.AGENT_NAME.ToString
                            End If
                        Else
                            Return "-"
                        End If
                    Else
                        If IsDBNull(parPCore.RowData.Item("AGENCY_NAME")) = False Then
                            If parPCore.RowData.AGENCY_NAME = "." Then
                                Return "-"
                            Else
                                Return "" & parPCore.RowData.AGENCY_NAME.ToString
                            End If
                        Else
                            Return "-"
                        End If
                    End If
                ' The officer name is read the same way for private and agency tows; no
                ' PRIVATE_TOW branch applies here.
                Case "person Agency officer"
                    If IsDBNull(parPCore.RowData.Item("OFFICER_NAME")) = False Then
                        If parPCore.RowData.OFFICER_NAME = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.OFFICER_NAME.ToString
                        End If
                    Else
                        Return "-"
                    End If
                ' The address is built up from parts. Each present, non-"." part is appended, with
                ' ", " before the city and state and " " before the ZIP. A missing part is skipped
                ' and never replaced by "-", so if all four parts are missing the result is an
                ' empty string.
                Case "person Address"
                    Dim wAddress As New System.Text.StringBuilder
                    wAddress.Insert(0, "")
                    ' This uses the same PRIVATE_TOW split as "person Name", so the name and the
                    ' address printed together come from the same party.
                    If parPCore.RowData.PRIVATE_TOW = True Then
                        ' For private tows the mailing address comes from PropertyData, a
                        ' different object from RowData. That object must be filled in for these
                        ' lookups to find the PROPERTY_MAILING columns.
                        If IsDBNull(parPCore.PropertyData.Item("PROPERTY_MAILING_ADDRESS")) = False Then
                            If parPCore.PropertyData.PROPERTY_MAILING_ADDRESS = "." Then
                            Else
                                wAddress.Append(parPCore.PropertyData.PROPERTY_MAILING_ADDRESS.ToString)
                            End If
                        End If
                        If IsDBNull(parPCore.PropertyData.Item("PROPERTY_MAILING_CITY")) = False Then
                            If parPCore.PropertyData.PROPERTY_MAILING_CITY = "." Then
                            Else
                                ' The separator is written only with the city itself, so no ", "
                                ' is left hanging when the city is skipped. If the street is
                                ' missing but the city is present, however, the result starts with
                                ' ", ".
                                wAddress.Append(", ")
                                wAddress.Append(parPCore.PropertyData.PROPERTY_MAILING_CITY.ToString)
                            End If
                        End If
                        If IsDBNull(parPCore.PropertyData.Item("PROPERTY_MAILING_STATE")) = False Then
                            If parPCore.PropertyData.PROPERTY_MAILING_STATE = "." Then
                            Else
                                wAddress.Append(", ")
                                wAddress.Append(parPCore.PropertyData.PROPERTY_MAILING_STATE.ToString)
                            End If
                        End If
                        If IsDBNull(parPCore.PropertyData.Item("PROPERTY_MAILING_ZIP")) = False Then
                            If parPCore.PropertyData.PROPERTY_MAILING_ZIP = "." Then
                            Else
                                ' Worked example: the parts "12 Main St", "Springfield", "IL" and
                                ' "62701" give "12 Main St, Springfield, IL 62701". If the state
                                ' is ".", the result is "12 Main St, Springfield 62701".
                                wAddress.Append(" ")
                                wAddress.Append(parPCore.PropertyData.PROPERTY_MAILING_ZIP.ToString)
                            End If
                        End If
                    Else
                        ' For agency tows all four parts are read from RowData, in the same order
                        ' and with the same separators as the private branch.
                        If IsDBNull(parPCore.RowData.Item("AGENCY_ADDRESS")) = False Then
                            If parPCore.RowData.AGENCY_ADDRESS = "." Then
                            Else
                                wAddress.Append(parPCore.RowData.AGENCY_ADDRESS.ToString)
                            End If
                        End If
                        If IsDBNull(parPCore.RowData.Item("AGENCY_CITY")) = False Then
                            If parPCore.RowData.AGENCY_CITY = "." Then
                            Else
                                wAddress.Append(", ")
                                wAddress.Append(parPCore.RowData.AGENCY_CITY.ToString)
                            End If
                        End If
                        If IsDBNull(parPCore.RowData.Item("AGENCY_STATE")) = False Then
                            If parPCore.RowData.AGENCY_STATE = "." Then
                            Else
                                wAddress.Append(", ")
                                wAddress.Append(parPCore.RowData.AGENCY_STATE.ToString)
                            End If
                        End If
                        If IsDBNull(parPCore.RowData.Item("AGENCY_ZIP")) = False Then
                            If parPCore.RowData.AGENCY_ZIP = "." Then
                            Else
                                wAddress.Append(" ")
                                wAddress.Append(parPCore.RowData.AGENCY_ZIP.ToString)
                            End If
                        End If
                    End If
                    ' The result can be an empty string here, unlike the single-value cases, which
                    ' fall back to "-".
                    Return wAddress.ToString
                ' Returns the RO name, with "-" when the value is missing or is the "."
                ' placeholder.
                Case "ro Name"
                    If IsDBNull(parPCore.RowData.Item("RO_NAME")) = False Then
                        If parPCore.RowData.RO_NAME = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.RO_NAME.ToString
                        End If
                    Else
                        Return "-"
                    End If
                ' The RO address is built with the same four-part scheme from the RO_ columns.
                ' There is no private or agency split, so it reads from RowData only.
                Case "ro Address"
                    Dim wAddress As New System.Text.StringBuilder
                    wAddress.Insert(0, "")
                    If IsDBNull(parPCore.RowData.Item("RO_ADDRESS")) = False Then
                        If parPCore.RowData.RO_ADDRESS = "." Then
                        Else
                            wAddress.Append(parPCore.RowData.RO_ADDRESS.ToString)
                        End If
                    End If
                    If IsDBNull(parPCore.RowData.Item("RO_CITY")) = False Then
                        If parPCore.RowData.RO_CITY = "." Then
                        Else
                            wAddress.Append(", ")
                            wAddress.Append(parPCore.RowData.RO_CITY.ToString)
                        End If
                    End If
                    If IsDBNull(parPCore.RowData.Item("RO_STATE")) = False Then
                        If parPCore.RowData.RO_STATE = "." Then
                        Else
                            wAddress.Append(", ")
                            wAddress.Append(parPCore.RowData.RO_STATE.ToString)
                        End If
                    End If
                    If IsDBNull(parPCore.RowData.Item("RO_ZIP")) = False Then
                        If parPCore.RowData.RO_ZIP = "." Then
                        Else
                            wAddress.Append(" ")
                            wAddress.Append(parPCore.RowData.RO_ZIP.ToString)
                        End If
                    End If
                    Return wAddress.ToString
                ' The LO name follows the same single-value rule, giving "-" when the value is
                ' missing or is the "." placeholder.
                Case "lo Name"
                    If IsDBNull(parPCore.RowData.Item("LO_NAME")) = False Then
                        If parPCore.RowData.LO_NAME = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.LO_NAME.ToString
                        End If
                    Else
                        Return "-"
                    End If
                ' The LO address is assembled the same way from the LO_ columns. For example, a
                ' street and ZIP with a missing city and state give "12 Main St 62701".
                Case "lo Address"
                    Dim wAddress As New System.Text.StringBuilder
                    wAddress.Insert(0, "")
                    If IsDBNull(parPCore.RowData.Item("LO_ADDRESS")) = False Then
                        If parPCore.RowData.LO_ADDRESS = "." Then
                        Else
                            wAddress.Append(parPCore.RowData.LO_ADDRESS.ToString)
                        End If
                    End If
                    If IsDBNull(parPCore.RowData.Item("LO_CITY")) = False Then
                        If parPCore.RowData.LO_CITY = "." Then
                        Else
                            wAddress.Append(", ")
                            wAddress.Append(parPCore.RowData.LO_CITY.ToString)
                        End If
                    End If
                    If IsDBNull(parPCore.RowData.Item("LO_STATE")) = False Then
                        If parPCore.RowData.LO_STATE = "." Then
                        Else
                            wAddress.Append(", ")
                            wAddress.Append(parPCore.RowData.LO_STATE.ToString)
                        End If
                    End If
                    If IsDBNull(parPCore.RowData.Item("LO_ZIP")) = False Then
                        If parPCore.RowData.LO_ZIP = "." Then
                        Else
                            wAddress.Append(" ")
                            wAddress.Append(parPCore.RowData.LO_ZIP.ToString)
                        End If
                    End If
                    Return wAddress.ToString
                ' The tow name and phone come from the COMPANY_ columns and use the single-value
                ' rule. The phone is returned as stored, with no formatting applied.
                Case "tow Name"
                    If IsDBNull(parPCore.RowData.Item("COMPANY_NAME")) = False Then
                        If parPCore.RowData.COMPANY_NAME = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.COMPANY_NAME.ToString
                        End If
                    Else
                        Return "-"
                    End If
                Case "tow phone"
                    If IsDBNull(parPCore.RowData.Item("COMPANY_PHONE")) = False Then
                        If parPCore.RowData.COMPANY_PHONE = "." Then
                            Return "-"
                        Else
                            Return "" & parPCore.RowData.COMPANY_PHONE.ToString
                        End If
                    Else
                        Return "-"
                    End If
                ' The tow address is built from the STREET_ columns with the same separators as
                ' the other addresses, so the form shows every address in one layout.
                Case "tow Address"
                    Dim wAddress As New System.Text.StringBuilder
                    wAddress.Insert(0, "")
                    If IsDBNull(parPCore.RowData.Item("STREET_ADDRESS")) = False Then
                        If parPCore.RowData.STREET_ADDRESS = "." Then
                        Else
                            wAddress.Append(parPCore.RowData.STREET_ADDRESS.ToString)
                        End If
                    End If
                    If IsDBNull(parPCore.RowData.Item("STREET_CITY")) = False Then
                        If parPCore.RowData.STREET_CITY = "." Then
                        Else
                            wAddress.Append(", ")
                            wAddress.Append(parPCore.RowData.STREET_CITY.ToString)
                        End If
                    End If
                    If IsDBNull(parPCore.RowData.Item("STREET_STATE")) = False Then
                        If parPCore.RowData.STREET_STATE = "." Then
                        Else
                            wAddress.Append(", ")
                            wAddress.Append(parPCore.RowData.STREET_STATE.ToString)
                        End If
                    End If
                    If IsDBNull(parPCore.RowData.Item("STREET_ZIP")) = False Then
                        If parPCore.RowData.STREET_ZIP = "." Then
                        Else
                            wAddress.Append(" ")
                            wAddress.Append(parPCore.RowData.STREET_ZIP.ToString)
                        End If
                    End If
                    Return wAddress.ToString
                ' The three party boxes always return an empty string and never "-", so they print
                ' as blank whatever the record holds.
                Case "party Name"
                    Return ""
                Case "party Address"
                    Return ""
                Case "party phone"
                    Return ""

                ' Any field name not listed above returns an empty string, so an unknown or
                ' misspelled box name leaves its box blank instead of raising an error.
                Case Else
                    Return ""
            End Select

        End Function

    End Class

End Module
