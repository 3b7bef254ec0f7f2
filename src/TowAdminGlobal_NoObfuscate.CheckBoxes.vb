' Sets the checked state of checkbox fields, and picks options for radio-button fields, on
' fillable PDF forms from the values held in a pcalc_Core. ProcessCheckBox is the public entry: it
' maps a report type string to one per-form function, passes it the field's name and the core, and
' stores the returned Boolean in the field's IsChecked. Each per-form function is a Select Case on
' the field name, reading RowData columns or TowAdminWA calculations, and it returns False for any
' name it does not list. The radio-button functions instead return one of the field's own
' RadioOption objects, matched by its Value, or Nothing when no option matches.
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf
Imports Telerik.Windows.Documents.Fixed.Model
Imports Telerik.Windows.Documents.Fixed.Model.Editing
Imports Telerik.Windows.Documents.Fixed.Model.ColorSpaces
Imports Telerik.Windows.Documents.Fixed.Model.Editing.Flow
Imports Telerik.Windows.Documents.Fixed.Model.Fonts
Imports Telerik.Windows.Documents.Fixed.Model.Graphics
Imports Telerik.Windows.Documents.Fixed.Model.Resources
Imports Telerik.Windows.Documents.Fixed.Model.InteractiveForms
Imports Telerik.Windows.Documents.Fixed.TextSearch
Imports System.Math
Imports TowAdminWA


Partial Module TowAdminGlobal_NoObfuscate

    Partial Public Class PDFDocumentProcessing


#Region "VA"

#Region "CA"

        ''' <summary>
        ''' Only the two chkTRUE field names are checked, and the core is not read, so these boxes
        ''' do not depend on the record.
        ''' </summary>
        Private Function GetCheckBoxField_PDF_CA_REG168(parCheckBoxFieldName As String, parPCore As TowAdminWA.pcalc_Core) As Boolean

            Select Case parCheckBoxFieldName
                Case "chkTRUE-1"
                    Return True
                Case "chkTRUE-2"
                    Return True
                Case Else
                    Return False
            End Select

        End Function

        ''' <summary>
        ''' Apart from chkTRUE-1, each box's state comes from a TowAdminWA calculation that receives
        ''' the whole core, so the rules for those boxes live there rather than here.
        ''' </summary>
        Private Function GetCheckBoxField_PDF_CA_REG168A(parCheckBoxFieldName As String, parPCore As TowAdminWA.pcalc_Core) As Boolean

            Select Case parCheckBoxFieldName
                Case "chkTRUE-1"
                    Return True
                Case "chk_NO_OPP"
                    Return TowAdminWA.pcalc_CANoOpposition(parPCore)
                Case "chk_OPP_COURT"
                    Return TowAdminWA.pcalc_CAOppositionCourt(parPCore)
                Case "chk_OPP_RELEASE"
                    Return TowAdminWA.pcalc_CAOppositionRelease(parPCore)
                Case "chk_OPP_NOSVC"
                    Return TowAdminWA.pcalc_CAOppositionNoService(parPCore)
                Case "chk_NO_RECORD"
                    Return TowAdminWA.pcalc_CANoRecord(parPCore)
                Case Else
                    Return False
            End Select

        End Function

#End Region

#Region "WA"

        ''' <summary>
        ''' Every path returns False, including the named "noBid" case, because the empty Case Else
        ''' falls through to the final Return.
        ''' </summary>
        Private Function GetCheckBoxField_PDF_WA_DLR420550_R1118(parCheckBoxFieldName As String, parPCore As TowAdminWA.pcalc_Core) As Boolean

            Select Case parCheckBoxFieldName
                Case "noBid"
                    Return False

                Case Else
            End Select
            Return False

        End Function

        ''' <summary>
        ''' The two "impoundment" names form an AM/PM pair driven by IMPOUND_END, and at most one of
        ''' them is checked for a given record. For example, 11:59 has Hour 11, which checks
        ''' "impoundment am pm", while 12:00 has Hour 12, which checks "impoundment am pm 2".
        ''' </summary>
        Private Function GetCheckBoxField_PDF_WA_DLR430503_R1114(parCheckBoxFieldName As String, parPCore As TowAdminWA.pcalc_Core) As Boolean

            Select Case parCheckBoxFieldName
                Case "impoundment am pm"
                    ' The column is tested for DBNull by name before it is read, so the typed
                    ' IMPOUND_END property is read only when a value is present.
                    If IsDBNull(parPCore.RowData("IMPOUND_END")) Then

                        Return False
                    Else

                        ' Any date on or before this cutoff, for example 1/1/1901, counts as no
                        ' time, and both boxes of the pair stay unchecked.
                        If parPCore.RowData.IMPOUND_END > CDate("1/2/1901") Then

                            If parPCore.RowData.IMPOUND_END.Hour > 11 Then
                                Return False
                            Else
                                Return True
                            End If
                        Else
                            Return False

                        End If
                    End If

                Case "impoundment am pm 2"
                    If IsDBNull(parPCore.RowData("IMPOUND_END")) Then

                        Return False
                    Else

                        If parPCore.RowData.IMPOUND_END > CDate("1/2/1901") Then

                            If parPCore.RowData.IMPOUND_END.Hour > 11 Then
                                Return True
                            Else
                                Return False
                            End If
                        Else
                            Return False

                        End If

                    End If

                ' The call-time boxes are never derived from the record and always come out
                ' unchecked.
                Case "call am pm"
                    Return False
                Case "call am pm 2"
                    Return False
                Case Else
                    Return False
            End Select

        End Function

        ''' <summary>
        ''' Every listed name and every other name returns False, so this form's boxes are always
        ''' left unchecked.
        ''' </summary>
        Private Function GetCheckBoxField_PDF_WA_DLR430506_R0815(parCheckBoxFieldName As String, parPCore As TowAdminWA.pcalc_Core) As Boolean

            Select Case parCheckBoxFieldName
                Case "redeem am"
                    Return False
                Case "redeem pm"
                    Return False
                Case "seeking am"
                    Return False
                Case "seeking pm"
                    Return False
                Case "seeking retrieve"
                    Return False
                Case "seeking view"
                    Return False
                Case "seeking info"
                    Return False
                Case Else
                    Return False


            End Select

        End Function

        ''' <summary>
        ''' The option is found by comparing each option's Value with a literal, so these strings
        ''' must match the PDF's export values exactly. If no option has that value, FirstOrDefault
        ''' returns Nothing.
        ''' </summary>
        Private Function GetRadioButtonField_PDF_WA_DLR430508_R0719(parRadioButtonField As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioButtonField, parPCore As TowAdminWA.pcalc_Core) As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioOption

            Select Case parRadioButtonField.Name
                Case "This request Is to contest the"
                    Return (From x In parRadioButtonField.Options Where x.Value = "").FirstOrDefault

                Case "Property type"
                    If parPCore.RowData.PRIVATE_TOW Then
                        ' The trailing space is part of the value being matched; "Private
                        ' property" without the space would not select this option.
                        Return (From x In parRadioButtonField.Options Where x.Value = "Private property ").FirstOrDefault
                    Else
                        Return (From x In parRadioButtonField.Options Where x.Value = "Public property").FirstOrDefault

                    End If


                Case Else
                    Return (From x In parRadioButtonField.Options Where x.Value = "").FirstOrDefault
            End Select

        End Function

        ''' <summary>
        ''' The two property boxes are exclusive on PRIVATE_TOW, so a True value checks only
        ''' "Private property" and a False value checks only "Public property". A DBNull column
        ''' leaves both unchecked.
        ''' </summary>
        Private Function GetCheckBoxField_PDF_WA_DLR430508_R0719(parCheckBoxFieldName As String, parPCore As TowAdminWA.pcalc_Core) As Boolean

            Select Case parCheckBoxFieldName
                Case "Private property"
                    If IsDBNull(parPCore.RowData("PRIVATE_TOW")) Then
                        Return False
                    Else
                        Return parPCore.RowData.PRIVATE_TOW

                    End If
                Case "Public property"
                    If IsDBNull(parPCore.RowData("PRIVATE_TOW")) Then
                        Return False
                    Else
                        Return Not parPCore.RowData.PRIVATE_TOW

                    End If

                Case Else
                    Return False
            End Select

        End Function

        ''' <summary>
        ''' Options are chosen by the same Hour &gt; 11 rule as the checkboxes for this form. For
        ''' example, an auction at 14:30 has Hour 14 and selects "p.m.", and one at 09:00 selects
        ''' "a.m.".
        ''' </summary>
        Private Function GetRadioButtonField_PDF_WA_DLR430509_R0819(parRadioButtonField As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioButtonField, parPCore As TowAdminWA.pcalc_Core) As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioOption

            Select Case parRadioButtonField.Name
                Case "Time am pm"

                    ' As in the checkbox handler for this form, a DBNull or 1901 AUCTION_DATE
                    ' leaves the choice empty.
                    If IsDBNull(parPCore.RowData("AUCTION_DATE")) OrElse Not (parPCore.RowData.AUCTION_DATE > CDate("1/2/1901")) Then
                        Return (From x In parRadioButtonField.Options Where x.Value = "").FirstOrDefault
                    ElseIf parPCore.RowData.AUCTION_DATE.Hour > 11 Then
                        Return (From x In parRadioButtonField.Options Where x.Value = "p.m.").FirstOrDefault
                    Else
                        Return (From x In parRadioButtonField.Options Where x.Value = "a.m.").FirstOrDefault
                    End If

                Case Else
                    Return (From x In parRadioButtonField.Options Where x.Value = "").FirstOrDefault
            End Select

        End Function

        ''' <summary>
        ''' "Time am" and "Time pm" split AUCTION_DATE at noon, and at most one is checked. A DBNull
        ''' value, or a date on or before the 1901 cutoff, leaves both unchecked.
        ''' </summary>
        Private Function GetCheckBoxField_PDF_WA_DLR430509_R0819(parCheckBoxFieldName As String, parPCore As TowAdminWA.pcalc_Core) As Boolean

            Select Case parCheckBoxFieldName
                Case "Time am"
                    If IsDBNull(parPCore.RowData("AUCTION_DATE")) Then

                        Return False
                    Else

                        If parPCore.RowData.AUCTION_DATE > CDate("1/2/1901") Then

                            If parPCore.RowData.AUCTION_DATE.Hour > 11 Then
                                Return False
                            Else
                                Return True
                            End If
                        Else
                            Return False

                        End If
                    End If


                Case "Time pm"
                    If IsDBNull(parPCore.RowData("AUCTION_DATE")) Then

                        Return False
                    Else

                        If parPCore.RowData.AUCTION_DATE > CDate("1/2/1901") Then

                            If parPCore.RowData.AUCTION_DATE.Hour > 11 Then
                                Return True
                            Else
                                Return False
                            End If
                        Else
                            Return False

                        End If
                    End If


                Case Else
                    Return False
            End Select
        End Function

        ''' <summary>
        ''' The impoundment pair follows the same AM/PM and cutoff rule as the other impoundment
        ''' handler. The last three boxes depend only on HOLD_TIME, and none of those three branches
        ''' tests it for DBNull.
        ''' </summary>
        Private Function GetCheckBoxField_PDF_WA_DLR430510_R0719(parCheckBoxFieldName As String, parPCore As TowAdminWA.pcalc_Core) As Boolean

            Select Case parCheckBoxFieldName
                Case "Time of impoundment am or pm 3"
                    If IsDBNull(parPCore.RowData("IMPOUND_END")) Then

                        Return False
                    Else

                        If parPCore.RowData.IMPOUND_END > CDate("1/2/1901") Then

                            If parPCore.RowData.IMPOUND_END.Hour > 11 Then
                                Return False
                            Else
                                Return True
                            End If
                        Else
                            Return False

                        End If
                    End If

                Case "Time of impoundment am or pm 4"
                    If IsDBNull(parPCore.RowData("IMPOUND_END")) Then

                        Return False
                    Else

                        If parPCore.RowData.IMPOUND_END > CDate("1/2/1901") Then

                            If parPCore.RowData.IMPOUND_END.Hour > 11 Then
                                Return True
                            Else
                                Return False
                            End If
                        Else
                            Return False

                        End If

                    End If

                ' This box is the inverse of "For suspended 3". HOLD_TIME 0 checks only this one,
                ' HOLD_TIME 0.5 checks only "For suspended 3", and HOLD_TIME 1 checks both "For
                ' suspended 3" and "requiring payment 3".
                Case "not redeemed 5"
                    'False,Yes
                    If parPCore.RowData.HOLD_TIME > 0 Then
                        Return False ' really yes
                    Else
                        Return True 'really no 
                    End If

                Case "For suspended 3"
                    If parPCore.RowData.HOLD_TIME > 0 Then
                        Return True ' really yes
                    Else
                        Return False 'true no 
                    End If
                Case "requiring payment 3"
                    ' The threshold is strict, so a HOLD_TIME of exactly 0.5 leaves this box
                    ' unchecked while "For suspended 3" is already checked.
                    If parPCore.RowData.HOLD_TIME > 0.5 Then
                        Return True ' really yes
                    Else
                        Return False 'true no 
                    End If

                Case Else
                    Return False
            End Select

        End Function
#End Region

#Region "WA CO"

        ''' <summary>
        ''' No field names are listed, so every box on this form is returned unchecked.
        ''' </summary>
        Private Function GetCheckBoxField_PDF_WA_CO_KING_IVHR_R0326(parCheckBoxFieldName As String, parPCore As TowAdminWA.pcalc_Core) As Boolean

            Select Case parCheckBoxFieldName
            End Select
            Return False

        End Function

#End Region

#Region "WA CheckBoxProcess"
        ''' <summary>
        ''' Called once per checkbox field. Several report types share a handler, for example AVR
        ''' and AVR_NOLIEN, UVIR and UVIR_WOA, and IVHR and IVHR_KING, so changing a field-name case
        ''' for one of them changes the other as well.
        ''' </summary>
        Public Sub ProcessCheckBox(parReportType As String, ByRef parCheckBoxField As CheckBoxField, parPCore As TowAdminWA.pcalc_Core)

            Select Case parReportType
                Case "CR_CA_REG168"
                    parCheckBoxField.IsChecked = GetCheckBoxField_PDF_CA_REG168(parCheckBoxField.Name, parPCore)

                Case "CR_CA_REG168A"
                    parCheckBoxField.IsChecked = GetCheckBoxField_PDF_CA_REG168A(parCheckBoxField.Name, parPCore)

                Case "CR_WA_AVR"
                    parCheckBoxField.IsChecked = GetCheckBoxField_PDF_WA_DLR420550_R1118(parCheckBoxField.Name, parPCore)

                Case "CR_WA_AVR_NOLIEN"
                    parCheckBoxField.IsChecked = GetCheckBoxField_PDF_WA_DLR420550_R1118(parCheckBoxField.Name, parPCore)

                Case "CR_WA_UVIR"
                    parCheckBoxField.IsChecked = GetCheckBoxField_PDF_WA_DLR430503_R1114(parCheckBoxField.Name, parPCore)

                Case "CR_WA_UVIR_WOA"
                    parCheckBoxField.IsChecked = GetCheckBoxField_PDF_WA_DLR430503_R1114(parCheckBoxField.Name, parPCore)

                Case "CR_WA_ROSF"
                    ' Both pause flags are raised before the blocking MsgBox and lowered after it
                    ' is dismissed. This report type leaves IsChecked untouched and shows the
                    ' message once for every checkbox field passed in.
                    SplashPause = True
                    ProcessingPause = True
                    MsgBox("No checkboxes defined")
                    ProcessingPause = False
                    SplashPause = False


                Case "CR_WA_NOROR"
                    parCheckBoxField.IsChecked = GetCheckBoxField_PDF_WA_DLR430506_R0815(parCheckBoxField.Name, parPCore)

                Case "CR_WA_IVHR"
                    parCheckBoxField.IsChecked = GetCheckBoxField_PDF_WA_DLR430508_R0719(parCheckBoxField.Name, parPCore)

                Case "CR_WA_IVHR_KING"
                    parCheckBoxField.IsChecked = GetCheckBoxField_PDF_WA_DLR430508_R0719(parCheckBoxField.Name, parPCore)

                Case "CR_WA_CO_KING_IVHR"
                    parCheckBoxField.IsChecked = GetCheckBoxField_PDF_WA_CO_KING_IVHR_R0326(parCheckBoxField.Name, parPCore)


                Case "CR_WA_CO_KING_IVHR_BLANK"
                    parCheckBoxField.IsChecked = GetCheckBoxField_PDF_WA_CO_KING_IVHR_R0326(parCheckBoxField.Name, parPCore)

                Case "CR_WA_NOCAS"
                    parCheckBoxField.IsChecked = GetCheckBoxField_PDF_WA_DLR430509_R0819(parCheckBoxField.Name, parPCore)

                Case "CR_WA_NOVI"
                    parCheckBoxField.IsChecked = GetCheckBoxField_PDF_WA_DLR430510_R0719(parCheckBoxField.Name, parPCore)


                ' As with CR_WA_ROSF, the field keeps whatever state it already had and a message
                ' appears for each field.
                Case "CR_WA_RTTOML1"
                    SplashPause = True
                    ProcessingPause = True
                    MsgBox("No checkboxes defined")
                    ProcessingPause = False
                    SplashPause = False

                Case Else
                    ' An unknown report type forces the box unchecked. The text is then logged
                    ' through AppendSB and LogGSB before the user is shown the same message under
                    ' the pause flags.
                    parCheckBoxField.IsChecked = False
                    AppendSB("Process Check Box - Report Not defined " & parReportType)
                    LogGSB()
                    SplashPause = True
                    ProcessingPause = True
                    MsgBox("Process Check Box - Report Not defined " & parReportType)
                    ProcessingPause = False
                    SplashPause = False
            End Select

        End Sub
#End Region

#End Region


    End Class

End Module
