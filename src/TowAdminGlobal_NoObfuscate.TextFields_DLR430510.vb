' Fills the text fields of a printed form from one pcalc_Core object: given a field's name, the
' function returns the string to put in that field. A single Select Case matches the name. Most
' cases copy a column of RowData and return "-" when the column is DBNull or holds a lone "."
' placeholder. A few cases format fees, rates or dates, and names with no case fall through to an
' empty string. Nothing is stored between calls, so fields can be requested in any order, and each
' result depends only on the row and fees at call time, apart from "Today 3", which reads the
' clock.
Partial Module TowAdminGlobal_NoObfuscate



    Partial Public Class PDFDocumentProcessing

        ''' <summary>
        ''' Each label is compared with parTextBoxFieldName as written, trailing digit and spacing
        ''' included. "ro City 5" and "ro ZIP code 5" end in 5 while "ro State 3" ends in 3, so a
        ''' new form field must use its exact name or it gets the Case Else result.
        ''' </summary>
        Private Function GetTextField_PDF_WA_DLR430510_R0719(parTextBoxFieldName As String, ByVal parPCore As TowAdminWA.pcalc_Core) As String

            Select Case parTextBoxFieldName
                Case "INVOICE_NUMBER"
                    ' This pattern is shared by nearly every case. The column is read by name
                    ' through the row's indexer to test for DBNull, and AndAlso skips the typed
                    ' property when it is null, so that property is only read when a value exists.
                    ' A stored "." is treated the same as a missing value. For example, "A-1007"
                    ' returns "A-1007", while DBNull or "." returns "-".
                    If Not IsDBNull(parPCore.RowData("INVOICE_NUMBER")) _
                        AndAlso Not parPCore.RowData.INVOICE_NUMBER = "." Then
                        ' Prefixing "" makes the result a String through concatenation. The
                        ' returned text is otherwise the same as the column's ToString.
                        Return "" & parPCore.RowData.INVOICE_NUMBER.ToString
                    End If
                    ' "-" marks a known field with no usable data. This is kept apart from the
                    ' empty string returned for unknown field names.
                    Return "-"
                Case "Today 3"
                    ' This is the print time, not anything stored in the row. HH is a 24-hour
                    ' clock and M and d have no leading zero, so 9:05 PM on the seventh day of the
                    ' third month prints with month 3, day 7 and time 21:05. The "/" separator
                    ' comes from the current culture.
                    Return Now.ToString("M/d/yyyy HH:mm")
                Case "tow truck company Phone 3"
                    If Not IsDBNull(parPCore.RowData("COMPANY_PHONE")) _
                        AndAlso Not parPCore.RowData.COMPANY_PHONE = "." Then
                        Return parPCore.RowData.COMPANY_PHONE.ToString
                    End If
                    Return "-"
                Case "License number 3"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) _
                        AndAlso Not parPCore.RowData.VEHICLE_LICENSE_NUMBER = "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString
                    End If
                    Return "-"
                Case "license State 3"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_LICENSE_STATE")) _
                        AndAlso Not parPCore.RowData.VEHICLE_LICENSE_STATE = "." Then
                        Return parPCore.RowData.VEHICLE_LICENSE_STATE.ToString
                    End If
                    Return "-"
                Case "vin 3"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_VIN")) _
                        AndAlso Not parPCore.RowData.VEHICLE_VIN = "." Then
                        Return parPCore.RowData.VEHICLE_VIN.ToString
                    End If
                    Return "-"
                Case "Make 3"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_MAKE")) _
                        AndAlso Not parPCore.RowData.VEHICLE_MAKE = "." Then
                        Return parPCore.RowData.VEHICLE_MAKE.ToString
                    End If
                    Return "-"
                Case "Model 5"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_MODEL")) _
                        AndAlso Not parPCore.RowData.VEHICLE_MODEL = "." Then
                        Return parPCore.RowData.VEHICLE_MODEL.ToString
                    End If
                    Return "-"
                Case "Year 3"
                    If Not IsDBNull(parPCore.RowData("VEHICLE_YEAR")) _
                        AndAlso Not parPCore.RowData.VEHICLE_YEAR = "." Then
                        Return parPCore.RowData.VEHICLE_YEAR.ToString
                    End If
                    Return "-"
                Case "tow truck company Name 3"
                    If Not IsDBNull(parPCore.RowData("COMPANY_NAME")) _
                        AndAlso Not parPCore.RowData.COMPANY_NAME = "." Then
                        Return parPCore.RowData.COMPANY_NAME.ToString
                    End If
                    Return "-"
                Case "contact 3"
                    If Not IsDBNull(parPCore.RowData("AUTHORIZED_AGENT")) _
                        AndAlso Not parPCore.RowData.AUTHORIZED_AGENT = "." Then
                        Return parPCore.RowData.AUTHORIZED_AGENT.ToString
                    End If
                    Return "-"
                Case "tow truck company Street address 3"
                    If Not IsDBNull(parPCore.RowData("STREET_ADDRESS")) _
                        AndAlso Not parPCore.RowData.STREET_ADDRESS = "." Then
                        Return parPCore.RowData.STREET_ADDRESS.ToString
                    End If
                    Return "-"
                Case "tow truck company City 3"
                    If Not IsDBNull(parPCore.RowData("STREET_CITY")) _
                        AndAlso Not parPCore.RowData.STREET_CITY = "." Then
                        Return parPCore.RowData.STREET_CITY.ToString
                    End If
                    Return "-"
                Case "tow truck company State 3"
                    If Not IsDBNull(parPCore.RowData("STREET_STATE")) _
                        AndAlso Not parPCore.RowData.STREET_STATE = "." Then
                        Return parPCore.RowData.STREET_STATE.ToString
                    End If
                    Return "-"
                Case "tow truck company ZIP code 3"
                    If Not IsDBNull(parPCore.RowData("STREET_ZIP")) _
                        AndAlso Not parPCore.RowData.STREET_ZIP = "." Then
                        Return parPCore.RowData.STREET_ZIP.ToString
                    End If
                    Return "-"
                Case "towing charge 3"
                    ' TowingFee is read from the core object itself, not from RowData. "N2" adds
                    ' group separators and exactly two decimals, so 1234.5 prints as "1,234.50"
                    ' under en-US.
                    Return Format(parPCore.TowingFee, "N2").ToString
                Case "storage rate 3"
                    ' The daily rate uses the same "N2" format, so 35 prints as "35.00" under
                    ' en-US.
                    Return Format(parPCore.RowData.AGENCY_DAILY_RATE, "N2").ToString
                Case "impounded Street address 5"
                    If Not IsDBNull(parPCore.RowData("IMPOUND_LOC_ST_ADD")) _
                        AndAlso Not parPCore.RowData.IMPOUND_LOC_ST_ADD = "." Then
                        Return parPCore.RowData.IMPOUND_LOC_ST_ADD.ToString
                    End If
                    Return "-"
                Case "Date of impoundment 3"
                    If Not IsDBNull(parPCore.RowData("IMPOUND_END")) _
                        AndAlso parPCore.RowData.IMPOUND_END > "1/2/1901" Then
                        ' ToShortDateString uses the current culture's short date pattern, so the
                        ' day and month order can change from machine to machine.
                        Return parPCore.RowData.IMPOUND_END.ToShortDateString
                    End If
                    Return "-"
                Case "Time of impoundment 3"
                    ' The time field repeats the same null and cutoff test as the date field. Both
                    ' fields are therefore either filled from the same IMPOUND_END or both "-".
                    If Not IsDBNull(parPCore.RowData("IMPOUND_END")) _
                        AndAlso parPCore.RowData.IMPOUND_END > "1/2/1901" Then
                        ' "h:mm tt" is a 12-hour clock with an AM/PM marker, so under en-US 14:30
                        ' prints "2:30 PM" and 2:30 prints "2:30 AM".
                        Return parPCore.RowData.IMPOUND_END.ToString("h:mm tt")
                    End If
                    Return "-"
                Case "By authorization of 3"
                    ' PRIVATE_TOW decides which column names the authorizer. When it is true,
                    ' AGENT_NAME is used; otherwise AGENCY_NAME is used. Each branch falls back to
                    ' "-" on its own and never tries the other column, so a private tow with no
                    ' agent name prints "-" even when AGENCY_NAME is filled.
                    If parPCore.RowData.PRIVATE_TOW Then
                        If Not IsDBNull(parPCore.RowData("AGENT_NAME")) _
                            AndAlso Not parPCore.RowData.AGENT_NAME = "." Then
                            Return parPCore.RowData.AGENT_NAME.ToString
                        End If
                        Return "-"
                    Else
                        If Not IsDBNull(parPCore.RowData("AGENCY_NAME")) _
                            AndAlso Not parPCore.RowData.AGENCY_NAME = "." Then
                            Return parPCore.RowData.AGENCY_NAME.ToString
                        End If
                        Return "-"
                    End If
                Case "days 3"
                    ' The hold time is printed straight through ToString. Unlike the text columns,
                    ' there is no DBNull or "." test and no "-" placeholder here.
                    Return parPCore.RowData.HOLD_TIME.ToString

                ' The five "ro" fields read the RO_ columns, each with the usual DBNull and "."
                ' fallback to "-".
                Case "ro Name 3"
                    If Not IsDBNull(parPCore.RowData("RO_NAME")) _
                        AndAlso Not parPCore.RowData.RO_NAME = "." Then
                        Return parPCore.RowData.RO_NAME.ToString
                    End If
                    Return "-"
                Case "ro Street address 3"
                    If Not IsDBNull(parPCore.RowData("RO_ADDRESS")) _
                        AndAlso Not parPCore.RowData.RO_ADDRESS = "." Then
                        Return parPCore.RowData.RO_ADDRESS.ToString
                    End If
                    Return "-"
                Case "ro City 5"
                    If Not IsDBNull(parPCore.RowData("RO_CITY")) _
                        AndAlso Not parPCore.RowData.RO_CITY = "." Then
                        Return parPCore.RowData.RO_CITY.ToString
                    End If
                    Return "-"
                Case "ro State 3"
                    If Not IsDBNull(parPCore.RowData("RO_STATE")) _
                        AndAlso Not parPCore.RowData.RO_STATE = "." Then
                        Return parPCore.RowData.RO_STATE.ToString
                    End If
                    Return "-"
                Case "ro ZIP code 5"
                    If Not IsDBNull(parPCore.RowData("RO_ZIP")) _
                        AndAlso Not parPCore.RowData.RO_ZIP = "." Then
                        Return parPCore.RowData.RO_ZIP.ToString
                    End If
                    Return "-"

                ' The labels here begin with "or", but the columns they read are the SO_ columns.
                ' Search by column name, not by label, when changing this group.
                Case "or Name 3"
                    If Not IsDBNull(parPCore.RowData("SO_NAME")) _
                        AndAlso Not parPCore.RowData.SO_NAME = "." Then
                        Return parPCore.RowData.SO_NAME.ToString
                    End If
                    Return "-"
                Case "or Street address 3"
                    If Not IsDBNull(parPCore.RowData("SO_ADDRESS")) _
                        AndAlso Not parPCore.RowData.SO_ADDRESS = "." Then
                        Return parPCore.RowData.SO_ADDRESS.ToString
                    End If
                    Return "-"
                Case "or City 3"
                    If Not IsDBNull(parPCore.RowData("SO_CITY")) _
                        AndAlso Not parPCore.RowData.SO_CITY = "." Then
                        Return parPCore.RowData.SO_CITY.ToString
                    End If
                    Return "-"
                Case "or State 3"
                    If Not IsDBNull(parPCore.RowData("SO_STATE")) _
                        AndAlso Not parPCore.RowData.SO_STATE = "." Then
                        Return parPCore.RowData.SO_STATE.ToString
                    End If
                    Return "-"
                Case "or ZIP 3"
                    If Not IsDBNull(parPCore.RowData("SO_ZIP")) _
                        AndAlso Not parPCore.RowData.SO_ZIP = "." Then
                        Return parPCore.RowData.SO_ZIP.ToString
                    End If
                    Return "-"

                ' The "lo" fields read the LO_ columns. Their ZIP label is "lo ZIP 3", not "lo ZIP
                ' code 3" as in the company and "ro" groups.
                Case "lo Name 3"
                    If Not IsDBNull(parPCore.RowData("LO_NAME")) _
                        AndAlso Not parPCore.RowData.LO_NAME = "." Then
                        Return parPCore.RowData.LO_NAME.ToString
                    End If
                    Return "-"
                Case "lo Street address 3"
                    If Not IsDBNull(parPCore.RowData("LO_ADDRESS")) _
                        AndAlso Not parPCore.RowData.LO_ADDRESS = "." Then
                        Return parPCore.RowData.LO_ADDRESS.ToString
                    End If
                    Return "-"
                Case "lo City 3"
                    If Not IsDBNull(parPCore.RowData("LO_CITY")) _
                        AndAlso Not parPCore.RowData.LO_CITY = "." Then
                        Return parPCore.RowData.LO_CITY.ToString
                    End If
                    Return "-"
                Case "lo State 3"
                    If Not IsDBNull(parPCore.RowData("LO_STATE")) _
                        AndAlso Not parPCore.RowData.LO_STATE = "." Then
                        Return parPCore.RowData.LO_STATE.ToString
                    End If
                    Return "-"
                Case "lo ZIP 3"
                    If Not IsDBNull(parPCore.RowData("LO_ZIP")) _
                        AndAlso Not parPCore.RowData.LO_ZIP = "." Then
                        Return parPCore.RowData.LO_ZIP.ToString
                    End If
                    Return "-"

                ' Any name with no matching label ends up here. Control then drops to the final
                ' Return instead of raising an error.
                Case Else
            End Select

            ' An empty string tells the caller the field name is not handled by this form. It
            ' differs from "-", which means a known field whose data is missing or is the "."
            ' placeholder.
            Return ""
        End Function

    End Class

End Module
