' Turns the field chosen in the impound part of the bulk-update form into a database column name,
' and into a value formatted for the update, after checking that the user gave input for that
' field. One Select Case on the field combo's text picks one of three input controls. The
' keep/remove radio pair serves the flag fields, the date picker serves the date/time fields, and
' the free-text box serves every other field. The ByRef MyProceed flag reports whether the input
' is complete, and the UpdateDS argument decides whether the column name and new value are
' produced at all. So the same routine works both as a validation check and as the source of the
' update's column and value. ReturnIsDate is a third output that marks date values; text values
' come back already quoted and flag values come back as bare True or False strings.
Imports CrystalDecisions.Shared
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms

Partial Public Class BulkUpdates
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the column name, or an empty string when the input is missing, when the selection is
    ''' unknown, or when UpdateDS is False. Every path assigns MyProceed. MyNewValue is written only
    ''' when both MyProceed and UpdateDS are True; otherwise it keeps whatever the caller passed in.
    ''' A caller that wants the value therefore has to pass UpdateDS True and then test MyProceed
    ''' before it reads MyNewValue.
    ''' </summary>
    Private Function IMPFieldChange(ByRef MyProceed As Boolean, UpdateDS As Boolean, ByRef MyNewValue As String, ByRef ReturnIsDate As Boolean) As String
        ' Starts empty so that any path that never assigns a column returns an empty string,
        ' including every valid input checked with UpdateDS False.
        Dim DBField As String = ""
        ' Cleared first because the parameter is ByRef. If a variable reused from an earlier call
        ' for a date field still held True, that True would otherwise carry over to a text or flag
        ' field.
        ReturnIsDate = False
        ' Each Case label is compared with the combo's displayed text, so every label has to stay
        ' identical to its combo item. A renamed item falls through to Case Else and blocks the
        ' update.
        Select Case IMPcboSelectField.Text
            Case "REMOVE FROM INVENTORY"
                ' Flag fields need one of the two radio buttons chosen. With neither checked there
                ' is nothing to apply, so MyProceed goes False and no column is returned.
                If IMPradKeep.Checked = False And IMPradRemove.Checked = False Then
                    MyProceed = False
                Else
                    MyProceed = True
                    ' With UpdateDS False the branch ends after validation, leaving MyNewValue
                    ' untouched and DBField empty.
                    If UpdateDS = True Then
                        If IMPradRemove.Checked = True Then
                            ' Assigning a Boolean to the String parameter converts it to the text
                            ' "True" here, or "False" below. Unlike text fields, this value
                            ' carries no quotes.
                            MyNewValue = True
                        Else
                            MyNewValue = False
                        End If

                        DBField = "REMOVE_INVENTORY"
                    End If
                End If
            Case "START DATE/TIME"
                ' Date fields are gated on the picker's Text rather than its Value, so only an
                ' empty display blocks the update.
                If IMPdtpNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        ' The picker's date is passed as text without quotes. ReturnIsDate tells the
                        ' caller that this value still has to be handled as a date before it goes
                        ' into the update.
                        MyNewValue = IMPdtpNewValue.Value.ToString("yyyy-MM-dd HH:mm")
                        ReturnIsDate = True
                        DBField = "IMPOUND_START"

                    End If
                End If
            ' The label reads END DATE DATE/TIME, with the word repeated, and is matched exactly
            ' as written. It writes IMPOUND_END in the same minute-precision format as the start.
            Case "END DATE DATE/TIME"
                If IMPdtpNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        ' The format gives a four-digit year, a two-digit month and day, and a
                        ' 24-hour time to the minute. A picker time of 2:07 PM becomes 14:07, and
                        ' any seconds are dropped.
                        MyNewValue = IMPdtpNewValue.Value.ToString("yyyy-MM-dd HH:mm")
                        ReturnIsDate = True
                        DBField = "IMPOUND_END"

                    End If
                End If
            ' AUCTION DATE/TIME writes AUCTION_DATE, again flagged through ReturnIsDate so the
            ' caller can treat it as a date.
            Case "AUCTION DATE/TIME"
                If IMPdtpNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = IMPdtpNewValue.Value.ToString("yyyy-MM-dd HH:mm")
                        ReturnIsDate = True
                        DBField = "AUCTION_DATE"

                    End If
                End If
            ' Although labelled as a date only, the advertised date uses the same hour-and-minute
            ' format as the other date fields, so the picker's time part goes into
            ' AUCTION_ADVERTISED as well.
            Case "AUCTION ADVERTISED DATE"
                If IMPdtpNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = IMPdtpNewValue.Value.ToString("yyyy-MM-dd HH:mm")
                        ReturnIsDate = True
                        DBField = "AUCTION_ADVERTISED"

                    End If
                End If
            ' RELEASE DATE/TIME writes RELEASE_DATE. It is distinct from RELEASED TO NAME further
            ' down, which is a text field.
            Case "RELEASE DATE/TIME"
                If IMPdtpNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = IMPdtpNewValue.Value.ToString("yyyy-MM-dd HH:mm")
                        ReturnIsDate = True
                        DBField = "RELEASE_DATE"

                    End If
                End If
            ' Text fields all follow one pattern. Only an exactly empty box blocks the update, so
            ' a box holding only spaces passes and is written as quoted spaces.
            Case "AGENCY NAME"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        ' The text is wrapped in single quotes and each embedded quote is doubled,
                        ' the SQL string-literal form. For example, Lot 'B' becomes 'Lot ''B'''.
                        ' The quotes are part of MyNewValue itself, which is how text values
                        ' differ from the bare flag and date strings.
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "AGENCY_NAME"

                    End If
                End If
            ' AUCTION BUYER NAME writes AUCTION_NAME, not a column with BUYER in its name. Labels
            ' and columns do not always share words, so the column has to be looked up in its Case
            ' rather than derived from the label.
            Case "AUCTION BUYER NAME"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "AUCTION_NAME"

                    End If
                End If
            Case "BILLING NAME"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "BILLING_NAME"

                    End If
                End If
            ' CERTIFIED POSTAL # maps to CERTIFIED_MAIL, and the # character is part of the text
            ' that must match the combo item.
            Case "CERTIFIED POSTAL #"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "CERTIFIED_MAIL"

                    End If
                End If
            ' COMMENTS writes the new text over the whole column value; nothing here reads or
            ' appends to the existing content.
            Case "COMMENTS"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "COMMENTS"

                    End If
                End If
            ' COMMISSION uses the keep/remove radio pair instead of the text box. Its value is the
            ' same bare True or False string as REMOVE FROM INVENTORY, with Remove giving True.
            Case "COMMISSION"
                If IMPradKeep.Checked = False And IMPradRemove.Checked = False Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        If IMPradRemove.Checked = True Then
                            MyNewValue = True
                        Else
                            MyNewValue = False
                        End If
                        DBField = "COMMISSION"
                    End If
                End If
            ' COMPANY NAME and COURT NAME below map to columns with the same words, COMPANY_NAME
            ' and COURT_NAME.
            Case "COMPANY NAME"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "COMPANY_NAME"

                    End If
                End If
            Case "COURT NAME"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "COURT_NAME"

                    End If
                End If
            ' DISPATCH CALL NUMBER writes CALL_NUMBER, dropping DISPATCH from the column name.
            Case "DISPATCH CALL NUMBER"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "CALL_NUMBER"

                    End If
                End If
            ' The two driver license labels map to VEHICLE_DRIVER_NUMBER and VEHICLE_DRIVER_STATE,
            ' so the columns carry a VEHICLE_ prefix that the labels lack.
            Case "DRIVER LICENSE NUMBER"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "VEHICLE_DRIVER_NUMBER"

                    End If
                End If
            Case "DRIVER LICENSE STATE"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "VEHICLE_DRIVER_STATE"

                    End If
                End If
            ' DRIVER NAME writes EMPLOYEE_NAME, a column without DRIVER in it, unlike the driver
            ' license labels just above.
            Case "DRIVER NAME"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "EMPLOYEE_NAME"

                    End If
                End If
            ' ENGINE NUMBER likewise gains a VEHICLE_ prefix and writes VEHICLE_ENGINE_NUMBER.
            Case "ENGINE NUMBER"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "VEHICLE_ENGINE_NUMBER"

                    End If
                End If
            ' The impound place labels map to IMPOUND_LOC for the location itself and to
            ' IMPOUND_LOC_ST_ADD, IMPOUND_LOC_CITY and IMPOUND_LOC_STATE for the address parts.
            Case "IMPOUND ADDRESS"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "IMPOUND_LOC_ST_ADD"

                    End If
                End If
            Case "IMPOUND CITY"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "IMPOUND_LOC_CITY"

                    End If
                End If
            Case "IMPOUND LOCATION"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "IMPOUND_LOC"

                    End If
                End If
            Case "IMPOUND STATE"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "IMPOUND_LOC_STATE"

                    End If
                End If
            ' INCIDENT NUMBER, INFRACTION NUMBER and INVOICE NUMBER keep their label words in
            ' their column names, and each is quoted as text like any other text field.
            Case "INCIDENT NUMBER"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "INCIDENT_NUMBER"

                    End If
                End If
            Case "INFRACTION NUMBER"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "INFRACTION_NUMBER"

                    End If
                End If
            Case "INVOICE NUMBER"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "INVOICE_NUMBER"

                    End If
                End If
            ' The LEGAL OWNER labels map to LO_ columns. The ZIP CODE label writes LO_ZIP, so the
            ' column drops the word CODE.
            Case "LEGAL OWNER CITY"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "LO_CITY"

                    End If
                End If
            Case "LEGAL OWNER NAME"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "LO_NAME"

                    End If
                End If
            Case "LEGAL OWNER PHONE"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "LO_PHONE"

                    End If
                End If
            Case "LEGAL OWNER STATE"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "LO_STATE"

                    End If
                End If
            Case "LEGAL OWNER ZIP CODE"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "LO_ZIP"

                    End If
                End If
            ' OFFICER BADGE NUMBER writes OFFICER_BADGE, and OFFICER NAME below writes
            ' OFFICER_NAME.
            Case "OFFICER BADGE NUMBER"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "OFFICER_BADGE"

                    End If
                End If
            Case "OFFICER NAME"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "OFFICER_NAME"

                    End If
                End If
            ' PO NUMBER writes PO_NUMBER as quoted text.
            Case "PO NUMBER"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "PO_NUMBER"

                    End If
                End If
            ' PRIVATE ACCOUNT NAME writes AGENT_NAME.
            Case "PRIVATE ACCOUNT NAME"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "AGENT_NAME"

                    End If
                End If
            ' REASON FOR IMPOUND writes the RFI column.
            Case "REASON FOR IMPOUND"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "RFI"

                    End If
                End If
            ' The REGISTERED OWNER labels map to RO_ columns. Unlike the legal owner group, the
            ' zip label here is REGISTERED OWNER ZIP without CODE, and the Case text must match
            ' that form exactly.
            Case "REGISTERED OWNER CITY"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "RO_CITY"

                    End If
                End If
            Case "REGISTERED OWNER NAME"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "RO_NAME"

                    End If
                End If
            Case "REGISTERED OWNER PHONE"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "RO_PHONE"

                    End If
                End If
            Case "REGISTERED OWNER STATE"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "RO_STATE"

                    End If
                End If
            Case "REGISTERED OWNER ZIP"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "RO_ZIP"

                    End If
                End If
            ' RELEASED TO NAME writes RELEASE_NAME, the text counterpart of the RELEASE_DATE date
            ' field.
            Case "RELEASED TO NAME"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "RELEASE_NAME"

                    End If
                End If
            ' The SELLERS REPORT labels map to SO_ columns for city, name, phone, state and zip.
            ' The label text has no apostrophe, and the Case has to keep it that way to match.
            Case "SELLERS REPORT CITY"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "SO_CITY"

                    End If
                End If
            Case "SELLERS REPORT NAME"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "SO_NAME"

                    End If
                End If
            Case "SELLERS REPORT PHONE"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "SO_PHONE"

                    End If
                End If
            Case "SELLERS REPORT STATE"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "SO_STATE"

                    End If
                End If
            Case "SELLERS REPORT ZIP"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "SO_ZIP"

                    End If
                End If
            ' STORAGE LOT and TRUCK NUMBER below map straight to STORAGE_LOT and TRUCK_NUMBER.
            Case "STORAGE LOT"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "STORAGE_LOT"

                    End If
                End If
            Case "TRUCK NUMBER"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "TRUCK_NUMBER"

                    End If
                End If
            ' VEHICLE COLOR writes VEHICLE_COLOR, following the same empty-check-then-quote
            ' pattern as every text field.
            Case "VEHICLE COLOR"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "VEHICLE_COLOR"

                    End If
                End If
            ' The four VEHICLE LICENSE labels map to VEHICLE_LICENSE_ columns with the matching
            ' suffix: NUMBER, STATE, TYPE and YEAR.
            Case "VEHICLE LICENSE NUMBER"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "VEHICLE_LICENSE_NUMBER"

                    End If
                End If
            Case "VEHICLE LICENSE STATE"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "VEHICLE_LICENSE_STATE"

                    End If
                End If
            Case "VEHICLE LICENSE TYPE"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "VEHICLE_LICENSE_TYPE"

                    End If
                End If
            ' VEHICLE LICENSE YEAR is quoted as text, like VEHICLE YEAR and VEHICLE VALUE below.
            ' No numeric check is made here, so any non-empty entry passes validation.
            Case "VEHICLE LICENSE YEAR"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "VEHICLE_LICENSE_YEAR"

                    End If
                End If
            ' VEHICLE MAKE and VEHICLE MODEL map to the columns of the same name.
            Case "VEHICLE MAKE"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "VEHICLE_MAKE"

                    End If
                End If
            Case "VEHICLE MODEL"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "VEHICLE_MODEL"

                    End If
                End If
            ' VEHICLE VALUE writes SALVAGE_VALUE.
            Case "VEHICLE VALUE"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "SALVAGE_VALUE"

                    End If
                End If
            ' VEHICLE VIN writes VEHICLE_VIN as quoted text.
            Case "VEHICLE VIN"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "VEHICLE_VIN"

                    End If
                End If
            ' VEHICLE YEAR is the last labelled field. A new field needs its own Case with its
            ' column name, and because Select Case stops at the first match, a duplicated label
            ' would only ever reach its first Case.
            Case "VEHICLE YEAR"
                If IMPtxtNewValue.Text = "" Then
                    MyProceed = False
                Else
                    MyProceed = True
                    If UpdateDS = True Then
                        MyNewValue = "'" + IMPtxtNewValue.Text.Replace("'", "''") + "'"
                        DBField = "VEHICLE_YEAR"

                    End If
                End If
            ' No selection means no update: MyProceed goes False, and DBField stays empty with
            ' ReturnIsDate already cleared.
            Case ""
                MyProceed = False
            ' An unrecognised label, such as a combo item with no matching Case, is treated the
            ' same as an empty selection.
            Case Else
                MyProceed = False
        End Select
        ' Whatever a branch did, a blocked update always returns an empty column name, so callers
        ' can test either MyProceed or the return value. The reverse does not hold, because
        ' MyProceed True with UpdateDS False still returns an empty string.
        If MyProceed = False Then
            DBField = ""
        End If
        ' A non-empty result always comes with MyProceed True and UpdateDS True, and with
        ' MyNewValue set in the form that matches the field's kind.
        Return DBField
    End Function


End Class
