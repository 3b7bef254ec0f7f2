' Fills in PDF form fields from the current record held by a pcalc_Core object. Each private text
' getter serves one form layout: it matches a form field name to a RowData column and returns that
' column's text, or "-" when the column is DBNull or equals STRING_PERIOD. Fields that a layout
' leaves empty or does not list return STRING_EMPTY. ProcessRadioButton is the public entry for
' radio buttons: it picks a per-report helper by report type and writes the chosen RadioOption
' into the field's Value. Unknown report types are logged and shown to the user in a message box.
Imports Telerik.Windows.Documents.Fixed.Model.InteractiveForms

Partial Module TowAdminGlobal_NoObfuscate


    Partial Public Class PDFDocumentProcessing
#Region "GetTextField"
        ''' <summary>
        ''' Maps a field name from this form to its display text. Most cases follow the same three
        ''' steps: return "-" if the column is DBNull, return "-" if it equals STRING_PERIOD, and
        ''' otherwise return the column as text. "city state zip" is the one case that builds its
        ''' value from several columns.
        ''' </summary>
        Private Function GetTextField_PDF_WA_DLR430505_R0719(ByVal parTextBoxFieldName As String, ByVal parPCore As TowAdminWA.pcalc_Core) As String

            Select Case parTextBoxFieldName
                Case "License number"
                    ' The DBNull test reads the column through the string indexer, and it has to
                    ' stay ahead of the typed property read. That way, the property on the next
                    ' line is only touched when the column holds a value.
                    If IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) Then
                        Return "-"
                    End If
                    ' A value equal to STRING_PERIOD is treated the same as a missing one, so it
                    ' also prints as "-".
                    If parPCore.RowData.VEHICLE_LICENSE_NUMBER = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString
                ' The case labels are the form's own field names, spelled as this form spells
                ' them. They differ from the labels of the other layouts, such as "licNum" or
                ' "State", so each layout needs its own getter.
                Case "license State"
                    If IsDBNull(parPCore.RowData("VEHICLE_LICENSE_STATE")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_LICENSE_STATE = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_LICENSE_STATE.ToString
                Case "vin"
                    If IsDBNull(parPCore.RowData("VEHICLE_VIN")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_VIN = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_VIN.ToString
                Case "rtto"
                    If IsDBNull(parPCore.RowData("COMPANY_NAME")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.COMPANY_NAME = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.COMPANY_NAME.ToString
                Case "street address"
                    If IsDBNull(parPCore.RowData("STREET_ADDRESS")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.STREET_ADDRESS = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.STREET_ADDRESS.ToString
                Case "city state zip"
                    ' Unlike the single-column cases, city, state and zip are each added only when
                    ' present and not STRING_PERIOD. A missing part is skipped rather than
                    ' replaced with "-".
                    Dim lcAddress As New Text.StringBuilder

                    ' The builder is seeded with STRING_EMPTY, so the Length test below sees only
                    ' that seed when all three parts are skipped.
                    lcAddress.Insert(0, STRING_EMPTY)

                    If Not IsDBNull(parPCore.RowData("STREET_CITY")) Then
                        ' The ", " separator is appended right after the city. If state and zip
                        ' are both skipped, the result ends with a trailing comma and space.
                        If Not parPCore.RowData.STREET_CITY = STRING_PERIOD Then
                            lcAddress.Append(parPCore.RowData.STREET_CITY.ToString)
                            lcAddress.Append(", ")
                        End If
                    End If
                    If Not IsDBNull(parPCore.RowData("STREET_STATE")) Then
                        If Not parPCore.RowData.STREET_STATE = STRING_PERIOD Then
                            ' The state and the zip each get two STRING_SPACE values in front of
                            ' them. If the city is skipped, the result therefore begins with those
                            ' spaces rather than with the state or zip.
                            lcAddress.Append(STRING_SPACE)
                            lcAddress.Append(STRING_SPACE)
                            lcAddress.Append(parPCore.RowData.STREET_STATE.ToString)
                            lcAddress.Append(", ")
                        End If
                    End If
                    If Not IsDBNull(parPCore.RowData("STREET_ZIP")) Then
                        If Not parPCore.RowData.STREET_ZIP = STRING_PERIOD Then
                            lcAddress.Append(STRING_SPACE)
                            lcAddress.Append(STRING_SPACE)
                            lcAddress.Append(parPCore.RowData.STREET_ZIP.ToString)
                        End If
                    End If

                    ' Example: city "Seattle", state "WA" and zip "98101" give "Seattle, " then
                    ' two STRING_SPACE values, then "WA, ", two more STRING_SPACE values, then
                    ' "98101". If all three are skipped and the seed adds nothing, the Length is 0
                    ' and "-" is returned.
                    If lcAddress.Length > 0 Then
                        Return lcAddress.ToString
                    End If

                    Return "-"

                    'print is generated as a blank
                Case "print"
                    Return STRING_EMPTY

                Case "Make"
                    If IsDBNull(parPCore.RowData("VEHICLE_MAKE")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_MAKE = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_MAKE.ToString
                Case "Model"
                    If IsDBNull(parPCore.RowData("VEHICLE_MODEL")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_MODEL = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_MODEL.ToString
                Case "Year"
                    If IsDBNull(parPCore.RowData("VEHICLE_YEAR")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_YEAR = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_YEAR.ToString

                ' Here the field label is the column name itself; the same label is used by all
                ' three layouts that fill data.
                Case "INVOICE_NUMBER"
                    If IsDBNull(parPCore.RowData("INVOICE_NUMBER")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.INVOICE_NUMBER = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.INVOICE_NUMBER.ToString
                ' Unlisted field names get STRING_EMPTY rather than "-". That way, fields this
                ' getter does not know about stay blank instead of showing a dash.
                Case Else
                    Return STRING_EMPTY
            End Select
        End Function

        ''' <summary>
        ''' Covers a layout with vehicle and invoice fields only. It has no company or address
        ''' cases, so those columns never reach this form. Each case uses the same DBNull /
        ''' STRING_PERIOD / text steps as the previous getter.
        ''' </summary>
        Private Function GetTextField_PDF_WA_DLR430539_R0717(ByVal parTextBoxFieldName As String, ByVal parPCore As TowAdminWA.pcalc_Core) As String

            Select Case parTextBoxFieldName
                Case "licNum"
                    If IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_LICENSE_NUMBER = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString
                Case "licState"
                    If IsDBNull(parPCore.RowData("VEHICLE_LICENSE_STATE")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_LICENSE_STATE = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_LICENSE_STATE.ToString
                Case "VIN"
                    If IsDBNull(parPCore.RowData("VEHICLE_VIN")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_VIN = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_VIN.ToString
                Case "make"
                    If IsDBNull(parPCore.RowData("VEHICLE_MAKE")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_MAKE = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_MAKE.ToString
                Case "model"
                    If IsDBNull(parPCore.RowData("VEHICLE_MODEL")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_MODEL = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_MODEL.ToString
                Case "year"
                    If IsDBNull(parPCore.RowData("VEHICLE_YEAR")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_YEAR = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_YEAR.ToString

                Case "INVOICE_NUMBER"
                    If IsDBNull(parPCore.RowData("INVOICE_NUMBER")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.INVOICE_NUMBER = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.INVOICE_NUMBER.ToString
                Case Else
                    Return STRING_EMPTY
            End Select
        End Function

#Region "CO_KING_IVHR_R0326"
        ''' <summary>
        ''' Fills incident, vehicle and tow company fields from RowData using the same "-" fallback
        ''' rules. The owner fields and the hearing date always come back as STRING_EMPTY whatever
        ''' the record holds. The redeem date and time come from the machine clock, not from
        ''' RowData.
        ''' </summary>
        Private Function GetTextField_PDF_WA_CO_KING_IVHR_R0326(ByVal parTextBoxFieldName As String, ByVal parPCore As TowAdminWA.pcalc_Core) As String

            Select Case parTextBoxFieldName
                Case "INCIDENT_NUMBER"
                    If IsDBNull(parPCore.RowData("INCIDENT_NUMBER")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.INCIDENT_NUMBER = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.INCIDENT_NUMBER.ToString
                Case "License number"
                    If IsDBNull(parPCore.RowData("VEHICLE_LICENSE_NUMBER")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_LICENSE_NUMBER = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_LICENSE_NUMBER.ToString
                ' On this layout the license state field is labelled "State", not "license State"
                ' or "licState".
                Case "State"
                    If IsDBNull(parPCore.RowData("VEHICLE_LICENSE_STATE")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_LICENSE_STATE = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_LICENSE_STATE.ToString
                Case "Make"
                    If IsDBNull(parPCore.RowData("VEHICLE_MAKE")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_MAKE = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_MAKE.ToString
                Case "Model"
                    If IsDBNull(parPCore.RowData("VEHICLE_MODEL")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_MODEL = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_MODEL.ToString
                Case "Year"
                    If IsDBNull(parPCore.RowData("VEHICLE_YEAR")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.VEHICLE_YEAR = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.VEHICLE_YEAR.ToString

                Case "tow Name"
                    If IsDBNull(parPCore.RowData("COMPANY_NAME")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.COMPANY_NAME = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.COMPANY_NAME.ToString
                Case "ro Name"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "ro Address"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "ro phone area"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "ro phone"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "ro Email"
                    'needs to be blanked
                    Return STRING_EMPTY
                ' ToShortDateString follows the current culture's short date pattern. The date and
                ' the time each read the clock separately, at the moment their own field is
                ' filled.
                Case "redeem Date"
                    'will be calculated based upon datetime.now
                    Return Now.ToShortDateString
                ' "h:mm tt" is a 12-hour clock with an AM/PM marker, so 14:05 prints as "2:05 PM".
                Case "redeem Time"
                    'will be calculated based upon datetime.now
                    Return Now.ToString("h:mm tt")
                Case "Scheduled Hearing Date"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case Else
                    Return STRING_EMPTY
            End Select
        End Function


        ''' <summary>
        ''' Has the same field list as the getter above, but only "tow Name" is filled from the
        ''' record. Every other known field, including the redeem date and time, returns
        ''' STRING_EMPTY, so the form is printed with just the company name.
        ''' </summary>
        Private Function GetTextField_PDF_WA_CO_KING_IVHR_R0326_BLANK(ByVal parTextBoxFieldName As String, ByVal parPCore As TowAdminWA.pcalc_Core) As String

            Select Case parTextBoxFieldName
                Case "INCIDENT_NUMBER"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "License number"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "State"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "Make"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "Model"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "Year"
                    'needs to be blanked
                    Return STRING_EMPTY
                ' The company name keeps the usual rules: it returns "-" when the column is DBNull
                ' or equals STRING_PERIOD, and the stored text otherwise.
                Case "tow Name"
                    If IsDBNull(parPCore.RowData("COMPANY_NAME")) Then
                        Return "-"
                    End If
                    If parPCore.RowData.COMPANY_NAME = STRING_PERIOD Then
                        Return "-"
                    End If

                    Return parPCore.RowData.COMPANY_NAME.ToString
                Case "ro Name"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "ro Address"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "ro phone area"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "ro phone"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "ro Email"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "redeem Date"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "redeem Time"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case "Scheduled Hearing Date"
                    'needs to be blanked
                    Return STRING_EMPTY
                Case Else
                    Return STRING_EMPTY
            End Select
        End Function
#End Region

#End Region

#Region "ProcessRadioButton"
        ''' <summary>
        ''' Chooses a radio button value by report type and writes it straight onto the field's
        ''' Value property. The field is changed in place, so the caller sees the new value on the
        ''' object it passed in.
        ''' </summary>
        Public Sub ProcessRadioButton(ByVal parReportType As String, ByRef parRadioButtonField As RadioButtonField, ByVal parPCore As TowAdminWA.pcalc_Core)

            Select Case parReportType
                Case "CR_CA_REG168"
                    ' The whole field is passed here, rather than just its name, because the
                    ' helper picks from the field's own Options collection.
                    parRadioButtonField.Value = GetRadioButtonField_PDF_CA_REG168(parRadioButtonField, parPCore)
                Case "CR_WA_RC4M"
                    ' This helper gets only the field name, since it builds a new option instead
                    ' of picking one of the field's options.
                    parRadioButtonField.Value = GetRadioButtonField_PDF_WA_DLR430539_R0717(parRadioButtonField.Name, parPCore)
                Case Else
                    ' For an unknown report type, the field is still given a value, an option
                    ' built from "False", before the problem is logged and reported.
                    parRadioButtonField.Value = New Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioOption("False")
                    ' The message goes into the shared builder through AppendSB before LogGSB is
                    ' called, so the log entry includes this text.
                    AppendSB("Process Radio Button - Report Not defined " & parReportType)
                    LogGSB()

                    ' Both pause flags are raised only while the modal message box is open. They
                    ' are cleared, in reverse order, once the user dismisses it.
                    SplashPause = True
                    ProcessingPause = True

                    MsgBox("Process Radio Button - Report Not defined " & parReportType)

                    ProcessingPause = False
                    SplashPause = False
            End Select
        End Sub

        ''' <summary>
        ''' Picks one of the field's existing options instead of creating a new one. The name and
        ''' core arguments are accepted, but the result depends only on the Options collection.
        ''' </summary>
        Private Function GetRadioButtonField_PDF_CA_REG168(ByVal parRadioButtonField As RadioButtonField,
                                                           ByVal parPCore As TowAdminWA.pcalc_Core) _
                                                           As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioOption

            'Returns the first option with an empty value, or Nothing if no option is found.

            Dim lcName As String = parRadioButtonField.Name
            Dim ary_RadioOptionCollection As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioOptionCollection = parRadioButtonField.Options

            ' Where keeps the options whose Value equals STRING_EMPTY, and FirstOrDefault takes
            ' the first of them in collection order. The caller assigns this result directly to
            ' the field's Value.
            Dim radioOption As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioOption =
            ary_RadioOptionCollection.Where(Function(x) x.Value = STRING_EMPTY).FirstOrDefault

            Return radioOption

        End Function

        ''' <summary>
        ''' Always builds a fresh RadioOption with Value STRING_EMPTY. The option is not taken from
        ''' the field's Options collection, and neither the field name nor the record changes the
        ''' outcome.
        ''' </summary>
        Private Function GetRadioButtonField_PDF_WA_DLR430539_R0717(ByVal parRadioButtonFieldName As String,
                                                                    ByVal parPCore As TowAdminWA.pcalc_Core) _
                                                                    As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioOption

            Dim radioOption As New Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioOption(STRING_EMPTY)

            ' The Select has only a Case Else branch, so every field name falls through to it. Any
            ' named Case added above it would run first for that field.
            Select Case parRadioButtonFieldName
                Case Else
                    radioOption.Value = STRING_EMPTY
            End Select

            Return radioOption
        End Function


#End Region


    End Class

End Module
