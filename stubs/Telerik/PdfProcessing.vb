' Stands in for Telerik RadPdfProcessing (Telerik.Windows.Documents.Fixed): filling the AcroForms of the state
' forms. Import lists a PDF's form fields, the program sets their values, and Export writes the filled PDF with
' the served package iTextSharp.LGPLv2.Core (PdfReader and PdfStamper, which also draw the fields' appearances).

Namespace Global.Telerik.Windows.Documents.Fixed.FormatProviders.Pdf

    Public Class PdfFormatProvider

        ''' <summary>
        ''' Export never reads these settings, so ImageQuality has no effect here, whereas in
        ''' RadPdfProcessing it controls how images are compressed on export.
        ''' </summary>
        Public ReadOnly Property ExportSettings As New Telerik.Windows.Documents.Fixed.FormatProviders.Pdf.Export.PdfExportSettings

        Public Function Import(input As System.IO.Stream) As Telerik.Windows.Documents.Fixed.Model.RadFixedDocument
            Dim ms As New System.IO.MemoryStream
            input.CopyTo(ms)
            ' Only the raw bytes and the form fields are kept, whereas RadPdfProcessing's import
            ' also builds the document's pages and their content.
            Return New Telerik.Windows.Documents.Fixed.Model.RadFixedDocument(ms.ToArray())
        End Function

        ' Writes the document with the values that the program set; the output stream stays open.
        Public Sub Export(document As Telerik.Windows.Documents.Fixed.Model.RadFixedDocument, output As System.IO.Stream)
            ' Rather than writing out a document model as RadPdfProcessing does, this stub stamps
            ' the imported bytes again, so the output is the input PDF with only the changed field
            ' values written in.
            Dim stamper As New iTextSharp.text.pdf.PdfStamper(New iTextSharp.text.pdf.PdfReader(document.Bytes), output)
            stamper.Writer.CloseStream = False
            For Each field In document.AcroForm.FormFields
                If field.Changed Then field.Apply(stamper.AcroFields)
            Next
            stamper.Close()
        End Sub

    End Class

End Namespace

Namespace Global.Telerik.Windows.Documents.Fixed.FormatProviders.Pdf.Export

    Public Class PdfExportSettings
        Public Property ImageQuality As ImageQuality
    End Class

    Public Enum ImageQuality
        High = 100
    End Enum

End Namespace

Namespace Global.Telerik.Windows.Documents.Fixed.Model

    Public Class RadFixedDocument

        Friend ReadOnly Bytes As Byte()
        Public ReadOnly Property AcroForm As New Telerik.Windows.Documents.Fixed.Model.InteractiveForms.AcroForm

        ' Lists the terminal fields of the kinds that the program fills; push buttons and signatures are left out.
        Friend Sub New(pdf As Byte())
            Bytes = pdf
            Dim fields = New iTextSharp.text.pdf.PdfReader(pdf).AcroFields
            For Each name In fields.Fields.Keys
                Dim field As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormField
                Select Case fields.GetFieldType(name)
                    Case iTextSharp.text.pdf.AcroFields.FIELD_TYPE_TEXT
                        field = New Telerik.Windows.Documents.Fixed.Model.InteractiveForms.TextBoxField
                    Case iTextSharp.text.pdf.AcroFields.FIELD_TYPE_CHECKBOX
                        field = New Telerik.Windows.Documents.Fixed.Model.InteractiveForms.CheckBoxField
                    Case iTextSharp.text.pdf.AcroFields.FIELD_TYPE_RADIOBUTTON
                        field = New Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioButtonField
                    Case iTextSharp.text.pdf.AcroFields.FIELD_TYPE_COMBO
                        field = New Telerik.Windows.Documents.Fixed.Model.InteractiveForms.ComboBoxField
                    Case iTextSharp.text.pdf.AcroFields.FIELD_TYPE_LIST
                        field = New Telerik.Windows.Documents.Fixed.Model.InteractiveForms.ListBoxField
                    Case Else
                        Continue For
                End Select
                field.Name = name
                field.FieldType = fields.GetFieldType(name)
                field.Read(fields)
                AcroForm.FormFields.Add(field)
            Next
        End Sub

    End Class

End Namespace

Namespace Global.Telerik.Windows.Documents.Fixed.Model.InteractiveForms

    Public Class AcroForm
        Public ReadOnly Property FormFields As New FormFieldCollection
    End Class

    Public Class FormFieldCollection
        Inherits System.Collections.Generic.List(Of FormField)
    End Class

    ' The numbers are iTextSharp's AcroFields.FIELD_TYPE_ values.
    Public Enum FormFieldType
        CheckBox = 2
        RadioButton = 3
        TextBox = 4
        ListBox = 5
        ComboBox = 6
    End Enum

    Public MustInherit Class FormField

        Public Property Name As String
        Public Property FieldType As FormFieldType
        ' Set once the program gives the field a value: Export writes only such fields.
        Friend Changed As Boolean

        ' Takes what the field needs (widgets, options) from the template.
        Friend Overridable Sub Read(fields As iTextSharp.text.pdf.AcroFields)
        End Sub

        Friend Overridable Sub Apply(fields As iTextSharp.text.pdf.AcroFields)
        End Sub

    End Class

    Public Class TextBoxField
        Inherits FormField

        Private _value As String
        ''' <summary>
        ''' These widgets are blank placeholders, one for each widget that the field has in the PDF,
        ''' and they carry only text properties, whereas in RadPdfProcessing each widget also has
        ''' its page rectangle and appearance.
        ''' </summary>
        Public ReadOnly Property Widgets As New WidgetCollectionBase(Of Telerik.Windows.Documents.Fixed.Model.Annotations.VariableContentWidget)

        Public Property Value As String
            Get
                Return _value
            End Get
            Set(value As String)
                _value = value
                Changed = True
            End Set
        End Property

        Friend Overrides Sub Read(fields As iTextSharp.text.pdf.AcroFields)
            _value = fields.GetField(Name)
            For i = 1 To fields.Fields(Name).Size
                Widgets.Add(New Telerik.Windows.Documents.Fixed.Model.Annotations.VariableContentWidget)
            Next
        End Sub

        ' A widget's font is set before the value, so that the value's appearance is drawn in it. Nothing is no text.
        Friend Overrides Sub Apply(fields As iTextSharp.text.pdf.AcroFields)
            For i = 0 To Widgets.Count - 1
                If Widgets(i).TextProperties.Font IsNot Nothing Then
                    fields.SetFieldProperty(Name, "textfont", Widgets(i).TextProperties.Font.Font, {i})
                End If
            Next
            fields.SetField(Name, If(_value, ""))
        End Sub

    End Class

    Public Class CheckBoxField
        Inherits FormField

        Private _isChecked As Boolean
        Private onState As String = "Yes"

        Public Property IsChecked As Boolean
            Get
                Return _isChecked
            End Get
            Set(value As Boolean)
                _isChecked = value
                Changed = True
            End Set
        End Property

        Friend Overrides Sub Read(fields As iTextSharp.text.pdf.AcroFields)
            For Each state In fields.GetAppearanceStates(Name)
                If state <> "Off" Then onState = state
            Next
        End Sub

        Friend Overrides Sub Apply(fields As iTextSharp.text.pdf.AcroFields)
            fields.SetField(Name, If(_isChecked, onState, "Off"))
        End Sub

    End Class

    Public Class RadioButtonField
        Inherits FormField

        Private _value As RadioOption
        Public ReadOnly Property Options As New RadioOptionCollection

        ' An option that is not one of the field's (or Nothing) selects none.
        Public Property Value As RadioOption
            Get
                Return _value
            End Get
            Set(value As RadioOption)
                _value = value
                Changed = True
            End Set
        End Property

        Friend Overrides Sub Read(fields As iTextSharp.text.pdf.AcroFields)
            For Each state In fields.GetAppearanceStates(Name)
                If state <> "Off" Then Options.Add(New RadioOption(state))
            Next
        End Sub

        Friend Overrides Sub Apply(fields As iTextSharp.text.pdf.AcroFields)
            Dim chosen = If(_value Is Nothing, "", _value.Value)
            fields.SetField(Name, If(Options.Any(Function(o) o.Value = chosen), chosen, "Off"))
        End Sub

    End Class

    Public Class RadioOption
        Public Property Value As String
        Public Sub New(value As String)
            Me.Value = value
        End Sub
    End Class

    Public Class RadioOptionCollection
        Inherits System.Collections.Generic.List(Of RadioOption)
    End Class

    Public Class ComboBoxField
        Inherits FormField

        Private _value As ChoiceOption
        Public ReadOnly Property Options As New ChoiceOptionCollection

        Public Property Value As ChoiceOption
            Get
                Return _value
            End Get
            Set(value As ChoiceOption)
                _value = value
                Changed = True
            End Set
        End Property

        Friend Overrides Sub Read(fields As iTextSharp.text.pdf.AcroFields)
            For Each choice In fields.GetListOptionExport(Name)
                Options.Add(New ChoiceOption(choice))
            Next
        End Sub

        Friend Overrides Sub Apply(fields As iTextSharp.text.pdf.AcroFields)
            fields.SetField(Name, If(_value Is Nothing, "", _value.Value))
        End Sub

    End Class

    Public Class ChoiceOption
        Public Property Value As String
        Public Sub New(value As String)
            Me.Value = value
        End Sub
    End Class

    Public Class ChoiceOptionCollection
        Inherits System.Collections.Generic.List(Of ChoiceOption)
    End Class

    ' The program lists list boxes but leaves them as the template has them.
    Public Class ListBoxField
        Inherits FormField
    End Class

    Public Class WidgetCollectionBase(Of T)
        Inherits System.Collections.Generic.List(Of T)
    End Class

End Namespace

Namespace Global.Telerik.Windows.Documents.Fixed.Model.Annotations

    Public Class VariableContentWidget
        Public ReadOnly Property TextProperties As New VariableTextProperties
    End Class

    Public Class VariableTextProperties
        Public Property Font As Telerik.Windows.Documents.Fixed.Model.Fonts.FontBase
    End Class

End Namespace

Namespace Global.Telerik.Windows.Documents.Fixed.Model.Fonts

    Public Class FontsRepository
        Public Shared ReadOnly Property Helvetica As New FontBase(iTextSharp.text.pdf.BaseFont.HELVETICA)
    End Class

    Public Class FontBase
        Friend ReadOnly Font As iTextSharp.text.pdf.BaseFont
        Friend Sub New(name As String)
            Font = iTextSharp.text.pdf.BaseFont.CreateFont(name, iTextSharp.text.pdf.BaseFont.WINANSI, False)
        End Sub
    End Class

End Namespace
