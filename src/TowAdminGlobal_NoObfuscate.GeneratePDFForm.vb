' Fills a PDF form template from disk and opens it for viewing. GeneratePDFForm resolves the
' report type through GetReportName. That call returns the template file name and, by reference,
' rewrites the type to the CR_ code the field processors expect. Each AcroForm field of the loaded
' document is routed by field type to ProcessTextBox, ProcessRadioButton or ProcessCheckBox,
' together with a calculator whose RowData is a single default row. The filled document is written
' to TempPrintForm.pdf, with retries while the user asks for them, and then opened; the shared
' TowAdminGlobal pause flags are raised around every message box and lowered after it.
Imports System.Data.SqlClient
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Txt
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Txt.Export
Imports Telerik.WinControls.UI.Export.GridViewHTMLExport
Imports Telerik.Windows.Documents.Fixed.Model
Imports Telerik.Windows.Documents.Fixed.Model.Fonts
Imports System.IO
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf
Imports Telerik.Windows.Documents.Fixed.Model.Data
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Csv
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf.Export
Imports Telerik.Windows.Documents.Fixed.Model.InteractiveForms
Imports Telerik.Windows.Documents.Fixed.Model.Graphics
Imports TowAdmin.TowAdminData
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Xaml
Imports System.Printing
Imports TowAdmin.Report

Partial Module TowAdminGlobal_NoObfuscate

    Partial Public Class PDFDocumentProcessing
        ''' <summary>
        ''' parReportType may be either a CR_ code or a template file name ending in .pdf, since
        ''' GetReportName accepts both forms. Failures inside the Try are logged and shown in a
        ''' message box rather than thrown to the caller.
        ''' </summary>
        Public Sub GeneratePDFForm(ByVal parReportType As String)

            Try
                Dim boolReportGenerated As Boolean = False
                Dim pdfProcessor As New PDFDocumentProcessing()
                ' Passed ByRef, so for a .pdf argument this call replaces parReportType with its
                ' CR_ code, or with an empty string if the file is not listed. The field
                ' processors below receive that rewritten value, not the original argument.
                Dim reportName As String = pdfProcessor.GetReportName(parReportType)
                Dim pc As New TowAdminWA.pcalc_Core
                Dim DS_IMP_PRINT As DS_IMP_Print_Data = New DS_IMP_Print_Data()
                ' The data set starts empty, so one row is added with default values for every
                ' column: empty strings, zeros, False and the current time. This guarantees that
                ' row 0 exists for pc.RowData.
                DS_IMP_PRINT.qry_IMPOUND_PRINT_DATA.Addqry_IMPOUND_PRINT_DATARow(
                    False, "", "", 0, 0, "", "", "", "", "", "", "", "", "", "", "", Now, "", Now, "", "", "", "", "", "", "", "", "x", "", "", Now, Now, 0, "", "", "", "", "", "", "", "", 0, "", "", "", "", "", "", "", "", "", "", "", "", 0, 0, "", 0, Now, "", "", "", "", "", Now, "", "", "", "", "", "", "", "", "", "", "", "", "", 0, False, Now, Now, "", "", 0, False, 0, 0, 0, 0, "", False, False, False, False, "", Now, "", "", "", "", "", "", "", False, 0, "", "", "", "", "", "", "", "", 0, "", "", "", "", "", "", "", "", "", "", "", "", 0, 0.0, 0.0, 0.0, "", "", "", "", "", "", "", "", "", "", "", "", "", "", False, False, Now, Now, Now, Now, Now, Now, 0, 0, False
                    )


                ' Must follow the Add call above, because indexing row 0 of an empty table would
                ' throw.
                pc.RowData = DS_IMP_PRINT.qry_IMPOUND_PRINT_DATA(0)

                ' An empty name means the type matched no mapping, so no file is opened and the
                ' "No report found" branch runs.
                If reportName = "" Then
                    boolReportGenerated = False
                Else
                    ' The path is relative, so it resolves against the process's current
                    ' directory. The stream stays open until the document has been filled and
                    ' exported.
                    Using stream = File.OpenRead("TAFiles\" & reportName)
                        Dim formatProvider As PdfFormatProvider = New PdfFormatProvider()
                        Dim Document As RadFixedDocument = formatProvider.Import(stream)
                        ' Only text boxes, radio buttons and check boxes are filled; any other
                        ' field type keeps whatever the template holds.
                        For Each field In Document.AcroForm.FormFields
                            Select Case field.FieldType
                                Case FormFieldType.TextBox
                                    pdfProcessor.ProcessTextBox(parReportType, field, pc)
                                Case FormFieldType.RadioButton
                                    pdfProcessor.ProcessRadioButton(parReportType, field, pc)
                                Case FormFieldType.CheckBox
                                    pdfProcessor.ProcessCheckBox(parReportType, field, pc)
                            End Select
                        Next field

                        Dim formatProviderExport As PdfFormatProvider = New PdfFormatProvider()
                        formatProviderExport.ExportSettings.ImageQuality = ImageQuality.High
                        Dim booExportResult As Boolean = True
                        ' Loops until the export succeeds or the user cancels. FileMode.Create
                        ' truncates an existing TempPrintForm.pdf, so opening fails while another
                        ' process holds that file without write sharing, which is the situation
                        ' the prompt describes.
                        While booExportResult
                            Try
                                Using output = System.IO.File.Open("TempPrintForm.pdf", FileMode.Create, FileAccess.Write, FileShare.Read)
                                    formatProviderExport.Export(Document, output)
                                End Using
                                boolReportGenerated = True
                                booExportResult = False
                            Catch ex As Exception
                                ' On OK the flags are lowered and the loop retries the export with
                                ' the same filled document. Only Cancel clears booExportResult and
                                ' boolReportGenerated, which ends the loop without a report.
                                TowAdminGlobal.ProcessingPause = True
                                TowAdminGlobal.SplashPause = True
                                If MsgBox("A previous form is still open, please close it and select OK, otherwise you may cancel.", MsgBoxStyle.OkCancel, "Unable to Generate Form") = vbCancel Then
                                    booExportResult = False
                                    boolReportGenerated = False
                                End If
                                TowAdminGlobal.SplashPause = False
                                TowAdminGlobal.ProcessingPause = False
                            End Try
                        End While

                    End Using
                End If
                ' This is False both when no template was found and when the user cancelled the
                ' retry prompt. Both cases take the Else branch and log "Report not defined".
                If boolReportGenerated Then
                    ' The modal "Pause" box that follows holds this method until the user
                    ' dismisses it, with both pause flags raised in the meantime.
                    OpenFileForViewing("TempPrintForm.pdf")
                    TowAdminGlobal.SplashPause = True
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("Pause")
                    TowAdminGlobal.ProcessingPause = False
                    TowAdminGlobal.SplashPause = False
                Else
                    TowAdminGlobal.AppendSB("Report not defined: " & parReportType)
                    TowAdminGlobal.LogGSB()
                    TowAdminGlobal.SplashPause = True
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("No report found: " & parReportType)
                    TowAdminGlobal.ProcessingPause = False
                    TowAdminGlobal.SplashPause = False
                End If
            Catch ex As Exception
                ' The report type logged here is the value after GetReportName may have rewritten
                ' it, so a .pdf argument appears as its CR_ code or as an empty string.
                TowAdminGlobal.AppendSB("PDFDocumentProcessing.GeneratePDFForm(): " & parReportType)
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, "PDF Document Processing Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try
        End Sub

        ''' <summary>
        ''' Maps in both directions between CR_ codes and the template file names held in
        ''' TowAdminData. With a .pdf argument, the returned name is the argument itself and
        ''' parReportType is rewritten to its CR_ code. Otherwise parReportType is left unchanged
        ''' and the matching file name is returned, or an empty string for an unknown code. Example:
        ''' "CR_WA_AVR_NOLIEN" returns WA_DLR420550, the same file as "CR_WA_AVR".
        ''' </summary>
        Private Function GetReportName(ByRef parReportType As String) As String
            Dim reportName As String = ""
            ' EndsWith is case-sensitive here, so a name ending in ".PDF" takes the Else branch.
            ' It matches no code there and yields an empty name.
            If parReportType.EndsWith(".pdf") Then
                reportName = parReportType
                ' Select Case runs only the first matching Case, so where two constants could
                ' match the same file name, the earlier line decides the code. An unlisted .pdf
                ' still returns its own name and the file opens, but the field processors receive
                ' an empty type.
                Select Case parReportType
                    Case TowAdminData.CA_REG168 : parReportType = "CR_CA_REG168"
                    Case TowAdminData.CA_REG168_LB : parReportType = "CR_CA_REG168_LB"
                    Case TowAdminData.CA_REG168A : parReportType = "CR_CA_REG168A"
                    Case TowAdminData.CA_REG256 : parReportType = "CR_CA_REG256"
                    Case TowAdminData.CA_REG280 : parReportType = "CR_CA_REG280"
                    Case TowAdminData.CA_REG656 : parReportType = "CR_CA_REG656"
                    Case TowAdminData.CA_REG659 : parReportType = "CR_CA_REG659"
                    Case TowAdminData.CA_REG668 : parReportType = "CR_CA_REG668"
                    Case TowAdminData.CA_REG684 : parReportType = "CR_CA_REG684"
                    Case TowAdminData.CA_REG686 : parReportType = "CR_CA_REG686"
                    Case TowAdminData.WA_DLR420550 : parReportType = "CR_WA_AVR"
                    Case TowAdminData.WA_DLR420550_v2 : parReportType = "CR_WA_AVR_NOLIEN"
                    Case TowAdminData.WA_DLR430503 : parReportType = "CR_WA_UVIR"
                    Case TowAdminData.WA_DLR430503 : parReportType = "CR_WA_UVIR_WOA"
                    Case TowAdminData.WA_DLR430504 : parReportType = "CR_WA_ROSF"
                    Case TowAdminData.WA_DLR430506 : parReportType = "CR_WA_NOROR"
                    Case TowAdminData.WA_DLR430508 : parReportType = "CR_WA_IVHR"
                    Case TowAdminData.WA_DLR430508_v2 : parReportType = "CR_WA_IVHR_KING"
                    Case TowAdminData.WA_DLR430509 : parReportType = "CR_WA_NOCAS"
                    Case TowAdminData.WA_DLR430510 : parReportType = "CR_WA_NOVI"
                    Case TowAdminData.WA_DLR430531 : parReportType = "CR_WA_RTTOML1"
                    Case TowAdminData.WA_DLR430505 : parReportType = "CR_WA_PBSR"
                    Case TowAdminData.WA_DLR430539 : parReportType = "CR_WA_RC4M"
                    Case TowAdminData.WA_DLR430078 : parReportType = "CR_WA_AVBID"
                    Case TowAdminData.WA_CO_KING_IVHR : parReportType = "CR_WA_CO_KING_IVHR"
                    Case "TALVETIA_End_User_License_Agreement_1909" : reportName = "CR_XI_EULA"
                    Case Else : parReportType = ""
                End Select
            Else
                ' Several codes share one template; for example, CR_WA_UVIR and CR_WA_UVIR_WOA
                ' both return WA_DLR430503. The code, which this branch leaves untouched, is then
                ' the only thing that differs when it is passed to the field processors.
                Select Case parReportType
                    Case "CR_CA_REG168" : reportName = TowAdminData.CA_REG168
                    Case "CR_CA_REG168_LB" : reportName = TowAdminData.CA_REG168_LB
                    Case "CR_CA_REG168A" : reportName = TowAdminData.CA_REG168A
                    Case "CR_CA_REG256" : reportName = TowAdminData.CA_REG256
                    Case "CR_CA_REG280" : reportName = TowAdminData.CA_REG280
                    Case "CR_CA_REG656" : reportName = TowAdminData.CA_REG656
                    Case "CR_CA_REG659" : reportName = TowAdminData.CA_REG659
                    Case "CR_CA_REG668" : reportName = TowAdminData.CA_REG668
                    Case "CR_CA_REG684" : reportName = TowAdminData.CA_REG684
                    Case "CR_CA_REG686" : reportName = TowAdminData.CA_REG686
                    Case "CR_WA_AVR" : reportName = TowAdminData.WA_DLR420550
                    Case "CR_WA_AVR_NOLIEN" : reportName = TowAdminData.WA_DLR420550
                    Case "CR_WA_UVIR" : reportName = TowAdminData.WA_DLR430503
                    Case "CR_WA_UVIR_WOA" : reportName = TowAdminData.WA_DLR430503
                    Case "CR_WA_ROSF" : reportName = TowAdminData.WA_DLR430504
                    Case "CR_WA_NOROR" : reportName = TowAdminData.WA_DLR430506
                    Case "CR_WA_IVHR" : reportName = TowAdminData.WA_DLR430508
                    Case "CR_WA_IVHR_KING" : reportName = TowAdminData.WA_DLR430508_v2
                    Case "CR_WA_NOCAS" : reportName = TowAdminData.WA_DLR430509
                    Case "CR_WA_NOVI" : reportName = TowAdminData.WA_DLR430510
                    Case "CR_WA_RTTOML1" : reportName = TowAdminData.WA_DLR430531
                    Case "CR_WA_PBSR" : reportName = TowAdminData.WA_DLR430505
                    Case "CR_WA_RC4M" : reportName = TowAdminData.WA_DLR430539
                    Case "CR_WA_AVBID" : reportName = TowAdminData.WA_DLR430078
                    Case "CR_WA_CO_KING_IVHR" : reportName = TowAdminData.WA_CO_KING_IVHR
                    Case "CR_WA_CO_KING_IVHR_BLANK" : reportName = TowAdminData.WA_CO_KING_IVHR
                    Case "CR_XI_EULA" : reportName = "TALVETIA_End_User_License_Agreement_1909.pdf"
                    Case Else : reportName = ""
                End Select
            End If
            ' An empty string tells GeneratePDFForm that no template exists for the given type.
            Return reportName
        End Function

    End Class


End Module
