' Sets values on PDF form combo box and list box fields, choosing by a report type code. For the
' two WA vehicle report codes, ProcessComboBox passes the field to a helper that picks a choice by
' the field's name. Any other report code gets an empty choice, a log entry and a modal message
' box, with pause flags raised around the box. ProcessListBox assigns no value and ends by logging
' and showing a message.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports System.Data.SqlClient

Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.Reflection
Imports System.Security.Cryptography

Imports Telerik.Windows.Documents.Fixed.Model.Editing
Imports Telerik.Windows
Imports Telerik.Windows.Documents.Fixed.Model.Fonts
Imports Telerik.Windows.Documents.Fixed.Model.ColorSpaces
Imports Telerik.Windows.Documents.Fixed.Model.Graphics
Imports Telerik.Windows.Documents.Fixed.Model
Imports Telerik.Windows.Documents.Fixed.Model.Fonts.Standard14Fonts
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf
Imports Telerik.Documents.Primitives
Imports Telerik.Windows.Documents.Fixed.Model.Editing.Flow
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf.Export
Imports Telerik.Windows.Documents.Fixed.Model.InteractiveForms

Imports TowAdmin.TowAdminGlobal

Partial Module TowAdminGlobal_NoObfuscate

    Partial Public Class PDFDocumentProcessing
        ''' <summary>
        ''' Both WA report codes share one helper and return at once, so only other codes reach the
        ''' fallback after the Select.
        ''' </summary>
        Public Sub ProcessComboBox(ByVal parReportType As String, ByRef parComboBoxField As ComboBoxField, ByVal parPCore As TowAdminWA.pcalc_Core)
            Select Case parReportType
                Case "CR_WA_AVR"
                    parComboBoxField.Value = GetComboField_PDF_WA_DLR420550_R1118(parComboBoxField, parPCore)
                    Return
                Case "CR_WA_AVR_NOLIEN"
                    parComboBoxField.Value = GetComboField_PDF_WA_DLR420550_R1118(parComboBoxField, parPCore)
                    Return
                Case Else

            End Select

            ' The field gets an empty choice before the warning, so it holds a defined value even
            ' for an unknown report.
            parComboBoxField.Value = New ChoiceOption("")
            AppendSB("Process Combo Box - Report not defined: " & parReportType) : LogGSB()
            ' Both pause flags stay raised while the modal box is open and are cleared in reverse
            ' order once it closes.
            SplashPause = True : ProcessingPause = True
            MsgBox("Process Combo Box - Report not defined: " & parReportType)
            ProcessingPause = False : SplashPause = False
        End Sub
        Private Function GetComboField_PDF_WA_DLR420550_R1118(ByVal parComboBoxField As ComboBoxField, ByVal parPCore As TowAdminWA.pcalc_Core) As ChoiceOption

            ' Only a field named "type" is filled, with its first option, which assumes the field
            ' has at least one option.
            Select Case parComboBoxField.Name
                Case "type"
                    Return parComboBoxField.Options(0)
                Case Else

            End Select
            ' Any other field name, such as "make", gets an empty choice.
            Return New ChoiceOption("")
        End Function

        Public Sub ProcessListBox(ByVal parReportType As String, ByRef parListBoxField As ListBoxField, ByVal parPCore As TowAdminWA.pcalc_Core)
            Select Case parReportType
                Case "CR_WA_AVR"
                Case Else

            End Select

            AppendSB("Process List Box Not defined " & parReportType) : LogGSB()
            ' Only ProcessingPause is raised here, unlike the combo box path, which also raises
            ' SplashPause.
            ProcessingPause = True
            MsgBox("Process List Box Not defined " & parReportType)
            ProcessingPause = False
        End Sub

    End Class

    ''' <summary>
    ''' Values 0 to 2 follow the Windows process DPI awareness levels: unaware, system aware and
    ''' per-monitor aware.
    ''' </summary>
    Friend Enum _Process_DPI_Awareness
        Process_DPI_Unaware = 0
        Process_System_DPI_Aware = 1
        Process_Per_Monitor_DPI_Aware = 2
    End Enum


End Module
