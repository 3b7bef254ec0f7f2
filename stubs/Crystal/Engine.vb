' Stands in for Crystal Reports' engine (CrystalDecisions.CrystalReports.Engine). No report layout is rendered:
' a report is a plain listing of its data source (the report's name, then each table's columns and rows), which
' PrintToPrinter prints on the printer named in PrintOptions and Export writes to the chosen file as a PDF.
Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class PrintOptions
        Public Property PrinterName As String = ""
        ''' <summary>
        ''' PaperSource is kept but never read, so printing leaves the tray at the printer's
        ''' default, whereas Crystal feeds from the source chosen.
        ''' </summary>
        Public Property PaperSource As CrystalDecisions.Shared.PaperSource = CrystalDecisions.Shared.PaperSource.Auto
        Public Property PaperOrientation As CrystalDecisions.Shared.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
    End Class

    Public Class Section
    End Class

    Public Class Sections
        Private ReadOnly items As New List(Of Section)
        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While items.Count <= index
                    items.Add(New Section)
                End While
                Return items(index)
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private data As DataSet
        Private name As String
        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property ExportOptions As New CrystalDecisions.Shared.ExportOptions
        Public ReadOnly Property ReportDefinition As New ReportDefinition

        ''' <summary>Loads the report of a layout file: here, takes its name for the listing.</summary>
        Public Sub Load(ByVal filename As String)
            ' No report is read from the file; only its name is kept, so a missing or unreadable
            ' file raises no error here, unlike Crystal's Load.
            name = System.IO.Path.GetFileNameWithoutExtension(filename)
        End Sub

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            data = dataSet
        End Sub

        ''' <summary>The report's name, then for each table its name, row count, columns and rows; a line longer than width goes on in the next, cut
        ''' at a column where it can be.</summary>
        Friend Function Listing(ByVal width As Integer) As List(Of String)
            Dim text As New List(Of String) From {"Report " & If(name, Me.GetType().Name)}
            If data IsNot Nothing Then
                text.Add("Data source: " & data.DataSetName)
                For Each t As DataTable In data.Tables
                    Dim rows = t.Select()
                    text.Add("== " & t.TableName & ": " & rows.Length & " row(s)")
                    text.Add(String.Join(" | ", t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                    For Each r As DataRow In rows
                        text.Add(String.Join(" | ", r.ItemArray.Select(Function(v) Convert.ToString(v))))
                    Next
                Next
            End If
            Dim lines As New List(Of String)
            For Each l As String In text
                Do
                    Dim cut As Integer = l.Length
                    If cut > width Then cut = l.LastIndexOf(" | ", width - 1)
                    If cut <= 0 Then cut = Math.Min(width, l.Length)
                    lines.Add(l.Substring(0, cut))
                    l = l.Substring(cut)
                Loop While l.Length > 0
            Next
            Return lines
        End Function

        Private ReadOnly Property Landscape As Boolean
            Get
                Return PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End Get
        End Property

        ''' <summary>
        ''' startPageN and endPageN are ignored, so every page of the listing is printed; Crystal
        ''' prints only that page range, with 0 and 0 meaning all pages.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            ' Mono clips a printed line of 8 pt at about 85 characters (in landscape too, after the first page).
            Dim lines = Listing(80)
            Dim n As Integer = 0
            Using doc As New System.Drawing.Printing.PrintDocument, f As New Font(FontFamily.GenericMonospace, 8)
                doc.DocumentName = Me.GetType().Name
                If PrintOptions.PrinterName <> "" Then doc.PrinterSettings.PrinterName = PrintOptions.PrinterName
                doc.PrinterSettings.Copies = CShort(nCopies)
                doc.PrinterSettings.Collate = collated
                doc.DefaultPageSettings.Landscape = Landscape
                doc.PrintController = New System.Drawing.Printing.StandardPrintController
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
                        ' In points: Mono's printing draws page units of Display (1/100 in) as points.
                        e.Graphics.PageUnit = GraphicsUnit.Point
                        Dim y As Single = e.MarginBounds.Top * 0.72F
                        Dim h As Single = f.GetHeight(e.Graphics)
                        Do While n < lines.Count AndAlso y + h <= e.MarginBounds.Bottom * 0.72F
                            e.Graphics.DrawString(lines(n), f, Brushes.Black, e.MarginBounds.Left * 0.72F, y)
                            y += h
                            n += 1
                        Loop
                        e.HasMorePages = n < lines.Count
                    End Sub
                doc.Print()
            End Using
        End Sub

        ''' <summary>Writes the listing as a PDF (Courier 8 pt, one page per 72 lines, 54 in landscape) to the DiskFileName of the DestinationOptions.</summary>
        Public Sub Export()
            ' ExportFormatType, ExportDestinationType and FormatOptions are never read: the output
            ' is always a PDF written to a disk file, while Crystal writes the chosen format to
            ' the chosen destination.
            Dim file As String = CType(ExportOptions.DestinationOptions, CrystalDecisions.Shared.DiskFileDestinationOptions).DiskFileName
            Dim w As Integer = If(Landscape, 792, 612), h As Integer = If(Landscape, 612, 792)
            Dim perPage As Integer = (h - 72) \ 10
            Dim lines = Listing((w - 72) \ 5)
            Dim pages As Integer = Math.Max(1, (lines.Count + perPage - 1) \ perPage)
            Dim pdf As New System.Text.StringBuilder("%PDF-1.4" & vbLf)
            Dim offsets As New List(Of Integer)
            Dim obj = Sub(body As String)
                          offsets.Add(pdf.Length)
                          pdf.Append(offsets.Count & " 0 obj" & vbLf & body & vbLf & "endobj" & vbLf)
                      End Sub
            obj("<</Type/Catalog/Pages 2 0 R>>")
            obj("<</Type/Pages/Count " & pages & "/MediaBox[0 0 " & w & " " & h & "]/Kids[" &
                String.Join(" ", Enumerable.Range(0, pages).Select(Function(p) (4 + 2 * p) & " 0 R")) & "]>>")
            obj("<</Type/Font/Subtype/Type1/BaseFont/Courier/Encoding/WinAnsiEncoding>>")
            For p As Integer = 0 To pages - 1
                Dim text As New System.Text.StringBuilder("BT /F1 8 Tf 10 TL 36 " & (h - 44) & " Td" & vbLf)
                For Each l As String In lines.Skip(p * perPage).Take(perPage)
                    text.Append("(" & l.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") Tj T*" & vbLf)
                Next
                text.Append("ET")
                obj("<</Type/Page/Parent 2 0 R/Resources<</Font<</F1 3 0 R>>>>/Contents " & (5 + 2 * p) & " 0 R>>")
                obj("<</Length " & text.Length & ">>" & vbLf & "stream" & vbLf & text.ToString() & vbLf & "endstream")
            Next
            Dim xref As Integer = pdf.Length
            pdf.Append("xref" & vbLf & "0 " & (offsets.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each o As Integer In offsets
                pdf.Append(o.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            pdf.Append("trailer" & vbLf & "<</Size " & (offsets.Count + 1) & "/Root 1 0 R>>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            System.IO.File.WriteAllText(file, pdf.ToString(), System.Text.Encoding.GetEncoding(1252))
        End Sub

    End Class

    Public Class ReportClass
        Inherits ReportDocument
        Public Overridable Property ResourceName As String
        Public Overridable Property FullResourceName As String
        Public Overridable Property NewGenerator As Boolean
    End Class

End Namespace
