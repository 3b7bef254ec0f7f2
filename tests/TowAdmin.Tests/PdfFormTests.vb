Public Class PdfFormTests

    ' A one-page fillable form with the other kinds of field of the state forms: a check box, a radio group and a combo box.
    Private Shared Function MakeForm() As Byte()
        Dim ms As New System.IO.MemoryStream
        Dim doc As New iTextSharp.text.Document
        Dim writer = iTextSharp.text.pdf.PdfWriter.GetInstance(doc, ms)
        doc.Open()
        doc.Add(New iTextSharp.text.Paragraph("REG"))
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

    ' Fills the form the way GeneratePDFStream does (its text fields: Reg168ViewedHoldsTheImpoundsPlateAndVin): each
    ' field by its type, then exports to a stream.
    Private Shared Function FillForm() As System.IO.MemoryStream
        Dim document = New Telerik.Windows.Documents.Fixed.FormatProviders.Pdf.PdfFormatProvider().Import(New System.IO.MemoryStream(MakeForm()))
        For Each ff As Telerik.Windows.Documents.Fixed.Model.InteractiveForms.FormField In document.AcroForm.FormFields
            Select Case ff.FieldType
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

    ' Views the state form of a new impound as the program shows it (PRINT_VIEW through GeneratePDFStream) once
    ' click has asked for it, and returns its text fields. The template is put in TAFiles as an install does: the CA
    ' forms from the program's own TAFiles; the WA forms, which the form list fetches after a registration that the
    ' licence stand-in refuses, from the services stand-in.
    Private Shared Function Viewed(ByVal template As String, ByVal inv As String, ByVal click As Action) As Dictionary(Of String, String)
        StartServices()
        IO.Directory.CreateDirectory("TAFiles")
        If template.StartsWith("PDF_CA_") Then IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TAFiles", template), "TAFiles/" & template) Else Call New Net.WebClient().DownloadFile("http://127.0.0.1:51972/forms/" & template, "TAFiles/" & template)
        AddRow("tbl_IMPOUNDS", "INVOICE_NUMBER", inv, "IMPOUND_START", Today.AddDays(-30), "VEHICLE_LICENSE_NUMBER", "7" & inv, "VEHICLE_VIN", "1FTRX18W1XKA12345")
        Dim doc As Telerik.Windows.Documents.Fixed.Model.RadFixedDocument = Nothing
        Answer(inv)
        WhenShown("PRINT_VIEW", Sub(f)
                                    doc = CType(f, TowAdmin.PRINT_VIEW).RadPdfViewer1.Document
                                    f.Close()
                                End Sub)
        click()
        Return doc.AcroForm.FormFields.OfType(Of Telerik.Windows.Documents.Fixed.Model.InteractiveForms.TextBoxField).ToDictionary(Function(x) x.Name, Function(x) x.Value)
    End Function

    ' In CA: the REG 168 of an impound, viewed from the Print menu, holds the impound's plate and VIN; the REG
    ' 256, whose template has no fields that the program fills, opens too.
    <Fact>
    Public Sub Reg168ViewedHoldsTheImpoundsPlateAndVin()
        Dim w As TowAdmin.MainWindow = StartProgram()
        TowAdmin.TowAdminWA.StateName = "CA"
        Dim fields = Viewed("PDF_CA_REG168_R0119.pdf", "F168", Sub() Run(w.mnuREG168, "PerformClick"))
        Assert.Equal("7F168", fields("VEHICLE_LICENSE_NUMBER"))
        Assert.Equal("1FTRX18W1XKA12345", fields("VEHICLE_VIN"))
        Messages.Clear()
        Assert.Empty(Viewed("PDF_CA_REG256_R0808.pdf", "F256", Sub() Run(w.mnuREG256, "PerformClick")))
        Assert.Empty(Messages)
        w.MdiParent.Close()
    End Sub

    ' Closes the forms named, one after another, as each shows.
    Private Shared Sub CloseInTurn(ParamArray names() As String)
        If names.Length > 0 Then WhenShown(names(0), Sub(f)
                                                        f.Close()
                                                        CloseInTurn(names.Skip(1).ToArray)
                                                    End Sub)
    End Sub

    ' In King County, WA: Print > Additional Forms offers the county's hearing request, which holds the plate
    ' and a redeem time with its AM or PM;
    ' the UVIR with address, viewed from the Print menu, holds the plate and VIN, its time of call (which the
    ' program leaves empty) no text.
    ' The company, with its state and county, is in the database before the start reads it (WhileStarting); as the
    ' copy has no key, the start's licence check counts it a firm too many (a message, the company dialog, a
    ' message), and the test begins behind the check.
    <Fact>
    Public Sub KingCountyHearingRequestAndUvirHoldThePlate()
        LienJobTests.WhileStarting(Sub() AddRow("tbl_COMPANY_INFO", "COMPANY_NAME", "K24 TOWING", "COMPANY_STATE", "WA", "COMPANY_COUNTY", "KING"))
        CloseInTurn("MessageBoxForm", "CompanyInfo", "MessageBoxForm")
        Dim w As TowAdmin.MainWindow = StartProgram()
        Dim king As Boolean
        WhenShown("CustomForms", Sub(c)
                                     king = CType(c, TowAdmin.CustomForms).mnuWashington.Visible And CType(c, TowAdmin.CustomForms).mnuWAKing.Visible
                                     Run(CType(c, TowAdmin.CustomForms).mnuKCIVHR, "PerformClick")
                                     c.Close()
                                 End Sub)
        Dim fields = Viewed("PDF_WA_CO_KING_IVHR_R0326.pdf", "F24", Sub() Run(w.mnuAdditionalForms, "PerformClick"))
        Assert.True(king)
        Assert.Equal("7F24", fields("License number"))
        Assert.Matches("^\d{1,2}:\d{2} [AP]M$", fields("redeem Time"))
        fields = Viewed("PDF_WA_DLR430503_R1114.pdf", "U24", Sub() Run(w.mnuUVIR, "PerformClick"))
        Assert.Equal({"7U24", "1FTRX18W1XKA12345", ""}, {fields("license"), fields("vin"), fields("Time of call")})
        w.MdiParent.Close()
    End Sub

    <Fact>
    Public Sub FilledFormHoldsTheValuesSet()
        Dim fields = New iTextSharp.text.pdf.PdfReader(FillForm().ToArray()).AcroFields
        Assert.Equal("Yes", fields.GetField("towed"))
        Assert.Equal("p.m.", fields.GetField("ampm"))
        Assert.Equal("Truck", fields.GetField("type"))
    End Sub

End Class
