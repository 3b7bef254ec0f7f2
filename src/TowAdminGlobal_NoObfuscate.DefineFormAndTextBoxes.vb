' Generates and applies fill-in code for PDF forms built with the Telerik fixed-document library.
' DefinePDFForm opens a form from the TAFiles folder and reads its AcroForm fields. It then writes
' a text file of Visual Basic skeletons for the developer to copy into the program: a Case line
' for each dispatcher and a getter function per field kind, with one placeholder Case per field.
' ProcessTextBox is the run-time side. It routes a text box to the getter for the given report key
' and stores the returned text in the field. Both methods report failures the same way: they
' append to the shared log buffer with AppendSB, flush it with LogGSB, and raise SplashPause and
' ProcessingPause only while a modal message box is open.
Imports System.Data.SqlClient

Imports System.Web
Imports System.Web.Services

Imports Telerik.WinControls

Imports TowAdminWA

Partial Module TowAdminGlobal_NoObfuscate

        Partial Public Class PDFDocumentProcessing

#Region "Define PDF Form"
            ''' <summary>
            ''' parReportName is a file name inside TAFiles, such as "PDF_X.pdf". Every exact
            ''' lower-case ".pdf" is removed to build the case label and the function suffix, so
            ''' "PDF_X.pdf" yields Case "PDF_X" and GetTextField_PDF_X. Text such as ".PDF" is left
            ''' as it is, because Replace is case-sensitive.
            ''' </summary>
            Public Sub DefinePDFForm(parReportName As String)

                Dim Processed As Boolean = False

                ' One Try covers opening, parsing and writing. Any exception goes to the Catch
                ' below, which logs it and shows it, and nothing is rethrown, so the caller
                ' returns normally either way.
                Try

                    ' Each builder is filled in three stages that must stay in this order. First a
                    ' header with the dispatcher Case line and the opening of the getter function,
                    ' then one Case per matching field inside the loop, then the Case Else and
                    ' closing lines after the loop.
                    Dim processTextBoxSB As New System.Text.StringBuilder
                    processTextBoxSB.AppendLine("-----")
                    processTextBoxSB.AppendLine("ProcessTextBox() - Select Case parReportType")
                    processTextBoxSB.AppendLine("-----")
                    processTextBoxSB.AppendLine("")
                    ' The doubled quotes write a literal quote into the output. For "PDF_X.pdf"
                    ' the emitted line is Case "PDF_X".
                    processTextBoxSB.AppendLine("Case """ & parReportName.Replace(".pdf", "") & """")
                    processTextBoxSB.AppendLine("  parTextBoxField.Value = GetTextField_" & parReportName.Replace(".pdf", "") & "(parTextBoxField.Name, parPCore)")
                    processTextBoxSB.AppendLine("")
                    processTextBoxSB.AppendLine("-----")
                    processTextBoxSB.AppendLine("")
                    ' The generated text getter takes only the field name and the pcalc_Core
                    ' instance, which matches how ProcessTextBox calls the existing getters.
                    processTextBoxSB.AppendLine("Private Function GetTextField_" & parReportName.Replace(".pdf", "") & "(ByVal parTextBoxFieldName As String, ByVal parPCore As pcalc_Core) As String")
                    processTextBoxSB.AppendLine("")
                    processTextBoxSB.AppendLine("    Select Case parTextBoxFieldName")
                    processTextBoxSB.AppendLine("")

                    ' Unlike the text getter, the radio getter receives the whole field, because
                    ' its generated Case Else has to pick a RadioOption from that field's own
                    ' Options.
                    Dim processRadioButtonSB As New System.Text.StringBuilder
                    processRadioButtonSB.AppendLine("-----")
                    processRadioButtonSB.AppendLine("ProcessRadioButton() - Select Case parReportType")
                    processRadioButtonSB.AppendLine("-----")
                    processRadioButtonSB.AppendLine("")
                    processRadioButtonSB.AppendLine("Case """ & parReportName.Replace(".pdf", "") & """")
                    processRadioButtonSB.AppendLine("  parRadioButtonField.Value = GetRadioButtonField_" & parReportName.Replace(".pdf", "") & "(parRadioButtonField, parPCore)")
                    processRadioButtonSB.AppendLine("")
                    processRadioButtonSB.AppendLine("-----")
                    processRadioButtonSB.AppendLine("")
                    processRadioButtonSB.AppendLine("Private Function GetRadioButtonField_" & parReportName.Replace(".pdf", "") & "(ByVal parRadioButtonField As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioButtonField, ByVal parPCore As pcalc_Core) As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioOption")
                    processRadioButtonSB.AppendLine("")
                    processRadioButtonSB.AppendLine("    Select Case parRadioButtonField.Name")
                    processRadioButtonSB.AppendLine("")

                    ' The check box getter returns a Boolean, which the emitted dispatcher line
                    ' assigns to IsChecked instead of Value.
                    Dim processCheckBoxSB As New System.Text.StringBuilder
                    processCheckBoxSB.AppendLine("-----")
                    processCheckBoxSB.AppendLine("ProcessCheckBox() - Select Case parReportType")
                    processCheckBoxSB.AppendLine("-----")
                    processCheckBoxSB.AppendLine("")
                    processCheckBoxSB.AppendLine("Case """ & parReportName.Replace(".pdf", "") & """")
                    processCheckBoxSB.AppendLine("  parCheckBoxField.IsChecked = GetCheckBoxField_" & parReportName.Replace(".pdf", "") & "(parCheckBoxField.Name, parPCore)")
                    processCheckBoxSB.AppendLine("")
                    processCheckBoxSB.AppendLine("-----")
                    processCheckBoxSB.AppendLine("")
                    processCheckBoxSB.AppendLine("Private Function GetCheckBoxField_" & parReportName.Replace(".pdf", "") & "(ByVal parCheckBoxFieldName As String, ByVal parPCore As pcalc_Core) As Boolean")
                    processCheckBoxSB.AppendLine("")
                    processCheckBoxSB.AppendLine("    Select Case parCheckBoxFieldName")
                    processCheckBoxSB.AppendLine("")

                    ' The combo getter also takes the whole field, so the generated cases can
                    ' return one of its existing ChoiceOption objects.
                    Dim processComboBoxSB As New System.Text.StringBuilder
                    processComboBoxSB.AppendLine("-----")
                    processComboBoxSB.AppendLine("ProcessComboBox() - Select Case parReportType")
                    processComboBoxSB.AppendLine("-----")
                    processComboBoxSB.AppendLine("")
                    processComboBoxSB.AppendLine("Case """ & parReportName.Replace(".pdf", "") & """")
                    processComboBoxSB.AppendLine("  parComboBoxField.Value = GetComboField_" & parReportName.Replace(".pdf", "") & "(parComboBoxField, parPCore)")
                    processComboBoxSB.AppendLine("")
                    processComboBoxSB.AppendLine("-----")
                    processComboBoxSB.AppendLine("")
                    processComboBoxSB.AppendLine("Private Function GetComboField_" & parReportName.Replace(".pdf", "") & "(ByVal parComboBoxField As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.ComboBoxField, ByVal parPCore As pcalc_Core) As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.ChoiceOption")
                    processComboBoxSB.AppendLine("")
                    processComboBoxSB.AppendLine("    Select Case parComboBoxField.Name")
                    processComboBoxSB.AppendLine("")

                    ' In the list getter, the Options.Clear and Select Case opening lines are
                    ' written as comment lines. The matching Case Else and End Select after the
                    ' loop are also commented, while the per-field Case lines added in the loop
                    ' are not.
                    Dim processListSB As New System.Text.StringBuilder
                    processListSB.AppendLine("-----")
                    processListSB.AppendLine("ProcessListBox() - Select Case parReportType")
                    processListSB.AppendLine("-----")
                    processListSB.AppendLine("")
                    processListSB.AppendLine("Case """ & parReportName.Replace(".pdf", "") & """")
                    processListSB.AppendLine("  parListBoxField.Value = GetListField_" & parReportName.Replace(".pdf", "") & "(parListBoxField.Name, parPCore)")
                    processListSB.AppendLine("")
                    processListSB.AppendLine("-----")
                    processListSB.AppendLine("")
                    processListSB.AppendLine("Private Function GetListField_" & parReportName.Replace(".pdf", "") & "(ByVal parListBoxFieldName As String, ByVal parPCore As pcalc_Core) As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.ChoiceOption")
                    processListSB.AppendLine("")
                    processListSB.AppendLine("'    parListField.Options.Clear()")
                    processListSB.AppendLine("'    Select Case parListBoxFieldName")
                    processListSB.AppendLine("")

                    ' The path is relative to the current working directory. If the file is
                    ' missing, OpenRead throws before the Using starts, and the Catch reports the
                    ' error.
                    Dim pdfFileStream = System.IO.File.OpenRead("TAFiles\" & parReportName)

                    Using source As System.IO.Stream = pdfFileStream
                        Using destination As New System.IO.MemoryStream()

                            ' The whole file is copied into memory and rewound to position 0.
                            ' Without the rewind, Import would start reading at the end of the
                            ' stream.
                            source.CopyTo(destination)
                            destination.Position = 0

                            Dim formatProvider = New Telerik.Windows.Documents.Fixed.FormatProviders.Pdf.PdfFormatProvider()
                            ' Import parses the PDF into a fixed document, and AcroForm.FormFields
                            ' exposes its interactive fields.
                            Dim document = formatProvider.[Import](destination)

                            Dim formFields As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormFieldCollection = document.AcroForm.FormFields

                            ' Fields are visited in collection order, so the generated Case
                            ' entries follow that order. A field whose type matches none of the
                            ' five cases below adds nothing to any builder.
                            For Each formField As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormField In formFields

                                Select Case formField.FieldType

                                    Case Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormFieldType.TextBox

                                        ' Each text box gets the placeholder "TEST", followed by a
                                        ' commented template that reads parPCore.RowData. The
                                        ' field name goes into that template twice: once as a
                                        ' string key and once as a member name.
                                        processTextBoxSB.AppendLine("Case """ & formField.Name & """ ' TextBox")
                                        processTextBoxSB.AppendLine("  Return ""TEST""")
                                        processTextBoxSB.AppendLine("'	If ((Not IsDBNull(parPCore.RowData(""" & formField.Name & """))) AndAlso (Not parPCore.RowData." & formField.Name & " = ""."")) Then")
                                        processTextBoxSB.AppendLine("'		Return parPCore.RowData." & formField.Name & ".ToString()")
                                        processTextBoxSB.AppendLine("'	Else")
                                        processTextBoxSB.AppendLine("'		Return ""-""")
                                        processTextBoxSB.AppendLine("'	End If")

                                    Case Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormFieldType.ListBox

                                        processListSB.AppendLine("Case """ & formField.Name & """ ' ListBox")
                                        ' A list box case returns its own field name as a string
                                        ' literal.
                                        processListSB.AppendLine("Return """ & formField.Name & """")

                                    Case Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormFieldType.RadioButton

                                        Dim radioOptionsSB As New System.Text.StringBuilder
                                        radioOptionsSB.Insert(0, "")

                                        ' The FieldType test above selects this branch, so the
                                        ' cast is to the radio field type that owns Options.
                                        Dim radioButtonField As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioButtonField = CType(formField, Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioButtonField)

                                        ' Each option value is added as "Option: v; ". Options
                                        ' "Yes" and "No" therefore give the emitted line Return
                                        ' "Option: Yes; Option: No; ", which shows the developer
                                        ' the values that can be chosen.
                                        For Each radioButton In radioButtonField.Options
                                            radioOptionsSB.Append("Option: " & radioButton.Value & "; ")
                                        Next

                                        processRadioButtonSB.AppendLine("Case """ & formField.Name & """ ' RadioButton")
                                        processRadioButtonSB.AppendLine("Return """ & radioOptionsSB.ToString & """")

                                    Case Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormFieldType.CheckBox

                                        processCheckBoxSB.AppendLine("Case """ & formField.Name & """ ' CheckBox")
                                        ' Every check box gets the same placeholder True and the
                                        ' same commented template. The template is a fixed sample
                                        ' built on IMPOUND_END and does not depend on the field's
                                        ' name.
                                        processCheckBoxSB.AppendLine("	Return True")
                                        processCheckBoxSB.AppendLine("'	If ((Not IsDBNull(parPCore.RowData(""IMPOUND_END""))) AndAlso (parPCore.RowData.IMPOUND_END > CDate(""1/2/1901""))) Then")
                                        processCheckBoxSB.AppendLine("'		If (parPCore.RowData.IMPOUND_END.Hour > 11) Then")
                                        processCheckBoxSB.AppendLine("'			Return True")
                                        processCheckBoxSB.AppendLine("'		Else")
                                        processCheckBoxSB.AppendLine("'			Return False")
                                        processCheckBoxSB.AppendLine("'		End If")
                                        processCheckBoxSB.AppendLine("'	Else")
                                        processCheckBoxSB.AppendLine("'		Return False")
                                        processCheckBoxSB.AppendLine("'	End If")

                                    Case Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormFieldType.ComboBox

                                        processComboBoxSB.AppendLine("Case """ & formField.Name & """ ' ComboBox")
                                        ' A combo box case returns the field's first option as its
                                        ' placeholder.
                                        processComboBoxSB.AppendLine("Return parComboBoxField.Options.Item(0)")

                                End Select
                            Next

                            ' After the loop, each getter is closed with its own fallback. Text
                            ' returns "" and check box returns False. Radio returns the option
                            ' whose value is "" (FirstOrDefault gives Nothing if no option has
                            ' that value). Combo returns a new empty ChoiceOption.
                            processTextBoxSB.AppendLine("    Case Else")
                            processTextBoxSB.AppendLine("      Return """"")
                            processTextBoxSB.AppendLine("")
                            processTextBoxSB.AppendLine("    End Select")
                            processTextBoxSB.AppendLine("")
                            processTextBoxSB.AppendLine("End Function")
                            processTextBoxSB.AppendLine("")

                            processRadioButtonSB.AppendLine("    Case Else")
                            processRadioButtonSB.AppendLine("      Return parRadioButtonField.Options.Where(Function(x) x.Value = """").FirstOrDefault()")
                            processRadioButtonSB.AppendLine("")
                            processRadioButtonSB.AppendLine("    End Select")
                            processRadioButtonSB.AppendLine("")
                            processRadioButtonSB.AppendLine("End Function")
                            processRadioButtonSB.AppendLine("")

                            processCheckBoxSB.AppendLine("    Case Else")
                            processCheckBoxSB.AppendLine("      Return False")
                            processCheckBoxSB.AppendLine("")
                            processCheckBoxSB.AppendLine("    End Select")
                            processCheckBoxSB.AppendLine("")
                            processCheckBoxSB.AppendLine("End Function")
                            processCheckBoxSB.AppendLine("")

                            processComboBoxSB.AppendLine("    Case Else")
                            processComboBoxSB.AppendLine("      Return New Telerik.Windows.Documents.Fixed.Model.InteractiveForms.ChoiceOption("""")")
                            processComboBoxSB.AppendLine("")
                            processComboBoxSB.AppendLine("    End Select")
                            processComboBoxSB.AppendLine("")
                            processComboBoxSB.AppendLine("End Function")
                            processComboBoxSB.AppendLine("")

                            ' These closing lines are commented to match the commented opening
                            ' lines written for the list getter, but End Function itself is left
                            ' uncommented.
                            processListSB.AppendLine("'    Case Else")
                            processListSB.AppendLine("'      Return """"")
                            processListSB.AppendLine("")
                            processListSB.AppendLine("'    End Select")
                            processListSB.AppendLine("")
                            processListSB.AppendLine("End Function")
                            processListSB.AppendLine("")

                            ' The output goes next to the source file. For example, "PDF_X.pdf"
                            ' produces TAFiles\PDF_X.txt, and a StreamWriter built from a path
                            ' replaces any existing file of that name.
                            Dim processFile As New System.IO.StreamWriter("TAFiles\" & parReportName.Replace(".pdf", "") & ".txt")

                            ' The file has a title block with the report name, then five sections
                            ' in a fixed order: TextBox, RadioButton, CheckBox, ComboBox, ListBox.
                            ' Each section has a name and "==========" rules, and the file ends
                            ' with "<END>".
                            processFile.WriteLine("==========")
                            processFile.WriteLine(parReportName)
                            processFile.WriteLine("==========")
                            processFile.WriteLine("")
                            processFile.WriteLine("")
                            processFile.WriteLine("TextBox")
                            processFile.WriteLine("==========")
                            processFile.WriteLine("")
                            ' Write is used rather than WriteLine, because each builder already
                            ' ends with the line breaks added by its AppendLine calls.
                            processFile.Write(processTextBoxSB.ToString)

                            processFile.WriteLine("")
                            processFile.WriteLine("==========")
                            processFile.WriteLine("")
                            processFile.WriteLine("")
                            processFile.WriteLine("RadioButton")
                            processFile.WriteLine("==========")
                            processFile.WriteLine("")
                            processFile.Write(processRadioButtonSB.ToString)

                            processFile.WriteLine("")
                            processFile.WriteLine("==========")
                            processFile.WriteLine("")
                            processFile.WriteLine("")
                            processFile.WriteLine("CheckBox")
                            processFile.WriteLine("==========")
                            processFile.WriteLine("")
                            processFile.Write(processCheckBoxSB.ToString)

                            processFile.WriteLine("")
                            processFile.WriteLine("==========")
                            processFile.WriteLine("")
                            processFile.WriteLine("")
                            processFile.WriteLine("ComboBox")
                            processFile.WriteLine("==========")
                            processFile.WriteLine("")
                            processFile.Write(processComboBoxSB.ToString)

                            processFile.WriteLine("")
                            processFile.WriteLine("==========")
                            processFile.WriteLine("")
                            processFile.WriteLine("")
                            processFile.WriteLine("ListBox")
                            processFile.WriteLine("==========")
                            processFile.WriteLine("")
                            processFile.Write(processListSB.ToString)

                            processFile.WriteLine("")
                            processFile.WriteLine("==========")
                            processFile.WriteLine("")
                            processFile.WriteLine("<END>")
                            processFile.WriteLine("")

                            ' Close flushes the buffered text to disk and releases the file. Until
                            ' it runs, the .txt file may hold only part of the output.
                            processFile.Close()

                            ' Processed becomes True only after every section has been written and
                            ' the file has been closed.
                            Processed = True

                        End Using

                    End Using

                Catch ex As Exception

                    ' The report name is logged first so the message and stack trace that follow
                    ' can be tied to the form that failed.
                    AppendSB("PDFDocumentProcessing.DefinePDFForm(): " & parReportName)

                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)

                    ' LogGSB is called only after all three lines are in the shared buffer, so
                    ' they are logged together.
                    LogGSB()

                    ' Both flags are raised before the modal box and cleared after it is
                    ' dismissed, so they are True exactly while the error is on screen.
                    ProcessingPause = True
                    SplashPause = True

                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, "PDF Document Processing Error")

                    SplashPause = False
                    ProcessingPause = False

                End Try

            End Sub
#End Region

#Region "TextBoxes"
            ''' <summary>
            ''' ProcessTextBox maps a report key such as "CR_WA_AVR" to the getter for that form and
            ''' stores the returned text in the field's Value. The field is passed ByRef, but only
            ''' its properties are changed. parPCore supplies the data that each getter reads for
            ''' the named field.
            ''' </summary>
            Public Sub ProcessTextBox(parReportType As String, ByRef parTextBoxField As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.TextBoxField, ByVal parPCore As TowAdminWA.pcalc_Core)

                Dim processTextBoxString As String = parReportType

                ' Keys are compared as whole strings. The CR_ keys do not follow from the getter
                ' names; for example, "CR_WA_AVR" calls the DLR420550_R1118 getter, and
                ' "CR_WA_AVR_NOLIEN" calls its _v2 variant.
                Select Case processTextBoxString

                    Case "CR_CA_REG168"
                        ' Each getter receives only the field's name and the core object, and
                        ' returns the text to show. The choice of value per field is made entirely
                        ' inside the getter.
                        parTextBoxField.Value = GetTextField_PDF_CA_REG168(parTextBoxField.Name, parPCore)

                    Case "CR_CA_REG168A"
                        parTextBoxField.Value = GetTextField_PDF_CA_REG168A(parTextBoxField.Name, parPCore)

                    Case "CR_WA_AVR"
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR420550_R1118(parTextBoxField.Name, parPCore)

                    Case "CR_WA_AVR_NOLIEN"
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR420550_R1118_v2(parTextBoxField.Name, parPCore)

                    Case "CR_WA_UVIR"
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR430503_R1114(parTextBoxField.Name, parPCore)
                        ' For this report, and for CR_WA_UVIR_WOA, every widget of the field gets
                        ' Helvetica after the value is set, so each visible copy of the field is
                        ' drawn in that font.
                        Dim wp_Property As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.WidgetCollectionBase(Of Telerik.Windows.Documents.Fixed.Model.Annotations.VariableContentWidget) = parTextBoxField.Widgets

                        For Each wp_PropertyItem In wp_Property
                            wp_PropertyItem.TextProperties.Font = Telerik.Windows.Documents.Fixed.Model.Fonts.FontsRepository.Helvetica
                        Next
                        ' Change font

                    Case "CR_WA_UVIR_WOA"
                        ' This key uses the _v2 getter but repeats the same Helvetica font step as
                        ' CR_WA_UVIR.
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR430503_R1114_v2(parTextBoxField.Name, parPCore)
                        Dim wp_Property_UVIR_WOA As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.WidgetCollectionBase(Of Telerik.Windows.Documents.Fixed.Model.Annotations.VariableContentWidget) = parTextBoxField.Widgets

                        For Each wp_PropertyItem In wp_Property_UVIR_WOA
                            wp_PropertyItem.TextProperties.Font = Telerik.Windows.Documents.Fixed.Model.Fonts.FontsRepository.Helvetica
                        Next
                        ' Change font

                    Case "CR_WA_ROSF"
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR430504_R0816(parTextBoxField.Name, parPCore)

                    Case "CR_WA_NOROR"
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR430506_R0815(parTextBoxField.Name, parPCore)

                    Case "CR_WA_IVHR"
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR430508_R0719(parTextBoxField.Name, parPCore)

                    Case "CR_WA_IVHR_KING"
                        ' This key shares the DLR430508_R0719 getter with CR_WA_IVHR, so both keys
                        ' fill their text boxes with the same values.
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR430508_R0719(parTextBoxField.Name, parPCore)

                    Case "CR_WA_NOCAS"
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR430509_R0819(parTextBoxField.Name, parPCore)

                    Case "CR_WA_NOVI"
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR430510_R0719(parTextBoxField.Name, parPCore)

                    Case "CR_WA_RTTOML1"
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR430531_R0814(parTextBoxField.Name, parPCore)

                    Case "CR_WA_PBSR"
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR430505_R0719(parTextBoxField.Name, parPCore)

                    Case "CR_WA_RC4M"
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR430539_R0717(parTextBoxField.Name, parPCore)

                    Case "CR_WA_AVBID"
                        parTextBoxField.Value = GetTextField_PDF_WA_DLR430078_R113(parTextBoxField.Name, parPCore)

                    Case "CR_WA_CO_KING_IVHR"
                        ' The two King County keys use separate getters: the regular one and the
                        ' _BLANK variant.
                        parTextBoxField.Value = GetTextField_PDF_WA_CO_KING_IVHR_R0326(parTextBoxField.Name, parPCore)

                    Case "CR_WA_CO_KING_IVHR_BLANK"
                        parTextBoxField.Value = GetTextField_PDF_WA_CO_KING_IVHR_R0326_BLANK(parTextBoxField.Name, parPCore)

                    ' An unknown key clears the field and logs the key. Each such call also shows
                    ' its own modal message, with both pause flags raised only while that message
                    ' is open.
                    Case Else
                        parTextBoxField.Value = ""

                        AppendSB("Process Text Box - Report not defined: " & parReportType)

                        LogGSB()

                        SplashPause = True
                        ProcessingPause = True

                        MsgBox("Process Text Box - Report not defined: " & parReportType)

                        ProcessingPause = False
                        SplashPause = False

                End Select

            End Sub
#End Region

        End Class

    End Module
