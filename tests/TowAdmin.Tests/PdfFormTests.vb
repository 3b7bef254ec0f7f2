Public Class PdfFormTests

    ' A one-page fillable form like the state forms: two text fields, a check box, a radio group and a combo box.
    Private Shared Function MakeForm() As Byte()
        Dim ms As New System.IO.MemoryStream
        Dim doc As New iTextSharp.text.Document
        Dim writer = iTextSharp.text.pdf.PdfWriter.GetInstance(doc, ms)
        doc.Open()
        doc.Add(New iTextSharp.text.Paragraph("REG"))
        writer.AddAnnotation(New iTextSharp.text.pdf.TextField(writer, New iTextSharp.text.Rectangle(50, 700, 300, 720), "license").GetTextField())
        writer.AddAnnotation(New iTextSharp.text.pdf.TextField(writer, New iTextSharp.text.Rectangle(50, 670, 300, 690), "vin").GetTextField())
        writer.AddAnnotation(New iTextSharp.text.pdf.RadioCheckField(writer, New iTextSharp.text.Rectangle(50, 640, 65, 655), "towed", "Yes").CheckField)
        Dim group = iTextSharp.text.pdf.PdfFormField.CreateRadioButton(writer, True)
        group.FieldName = "ampm"
        group.AddKid(New iTextSharp.text.pdf.RadioCheckField(writer, New iTextSharp.text.Rectangle(50, 610, 65, 625), Nothing, "a.m.").RadioField)
        group.AddKid(New iTextSharp.text.pdf.RadioCheckField(writer, New iTextSharp.text.Rectangle(80, 610, 95, 625), Nothing, "p.m.").RadioField)
        writer.AddAnnotation(group)
        Dim combo As New iTextSharp.text.pdf.TextField(writer, New iTextSharp.text.Rectangle(50, 580, 200, 595), "type")
        combo.Choices = {"Passenger", "Truck"}
        writer.AddAnnotation(combo.GetComboField())
        doc.Close()
        Return ms.ToArray()
    End Function

    ' Fills the form the way GeneratePDFStream does: each field by its type, then exports to a stream.
    Private Shared Function FillForm() As System.IO.MemoryStream
        Dim document = New Telerik.Windows.Documents.Fixed.FormatProviders.Pdf.PdfFormatProvider().Import(New System.IO.MemoryStream(MakeForm()))
        For Each ff As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormField In document.AcroForm.FormFields
            Select Case ff.FieldType
                Case Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormFieldType.TextBox
                    Dim text As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.TextBoxField = ff
                    text.Value = If(text.Name = "license", "7ABC123", "1HGCM82633A004352")
                    text.Widgets(0).TextProperties.Font = Telerik.Windows.Documents.Fixed.Model.Fonts.FontsRepository.Helvetica
                Case Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormFieldType.CheckBox
                    CType(ff, Telerik.Windows.Documents.Fixed.Model.InteractiveForms.CheckBoxField).IsChecked = True
                Case Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormFieldType.RadioButton
                    Dim radio As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.RadioButtonField = ff
                    radio.Value = radio.Options.Where(Function(x) x.Value = "p.m.").FirstOrDefault
                Case Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormFieldType.ComboBox
                    Dim combo As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.ComboBoxField = ff
                    combo.Value = combo.Options(1)
            End Select
        Next
        Dim result As New System.IO.MemoryStream
        Dim provider As New Telerik.Windows.Documents.Fixed.FormatProviders.Pdf.PdfFormatProvider
        provider.ExportSettings.ImageQuality = Telerik.Windows.Documents.Fixed.FormatProviders.Pdf.Export.ImageQuality.High
        provider.Export(document, result)
        Return result
    End Function

    <Fact>
    Public Sub FilledFormHoldsTheValuesSet()
        Dim fields = New iTextSharp.text.pdf.PdfReader(FillForm().ToArray()).AcroFields
        Assert.Equal("7ABC123", fields.GetField("license"))
        Assert.Equal("1HGCM82633A004352", fields.GetField("vin"))
        Assert.Equal("Yes", fields.GetField("towed"))
        Assert.Equal("p.m.", fields.GetField("ampm"))
        Assert.Equal("Truck", fields.GetField("type"))
    End Sub

    <Fact>
    Public Sub ViewerShowsTheFilledPages()
        Dim viewer As New Telerik.WinControls.UI.RadPdfViewer
        Dim loaded As Boolean = False
        AddHandler viewer.DocumentLoaded, Sub(s, e) loaded = True
        viewer.LoadDocument(FillForm())
        Assert.True(loaded)
        Assert.Equal(1, viewer.Controls.Count)
    End Sub

End Class
