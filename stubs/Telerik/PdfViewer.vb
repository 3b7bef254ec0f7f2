' Stands in for Telerik's PDF viewer (Telerik.WinControls.UI: RadPdfViewer, RadPdfViewerNavigator,
' RadPrintDocument): the viewer shows a PDF's pages as pictures that poppler-utils' pdftoppm renders and keeps
' the document, and the print document prints those pictures.

Namespace Global.Telerik.WinControls.UI

    Public Enum ReadingMode
        OnePageAtATime
    End Enum

    Public Class RadPdfViewer
        Inherits System.Windows.Forms.FlowLayoutPanel
        Implements System.ComponentModel.ISupportInitialize

        Public Event DocumentLoaded As System.EventHandler
        ''' <summary>
        ''' EnableAnalytics, EnableThumbnails, ThumbnailsScaleFactor and ReadingMode are stored but
        ''' never read, so every page shows in one scrolling column with no thumbnail pane, whereas
        ''' RadPdfViewer honours them, for instance showing a single page at a time.
        ''' </summary>
        Public Property EnableAnalytics As Boolean
        Public Property EnableThumbnails As Boolean
        Public Property ThumbnailsScaleFactor As Single
        Public Property ReadingMode As ReadingMode
        Public Property Document As Telerik.Windows.Documents.Fixed.Model.RadFixedDocument
        ' The pages at 150 dpi, shown at two thirds of that.
        Friend ReadOnly Pages As New System.Collections.Generic.List(Of System.Drawing.Image)

        Public Sub New()
            FlowDirection = System.Windows.Forms.FlowDirection.TopDown
            WrapContents = False
            AutoScroll = True
        End Sub

        Public Sub LoadDocument(source As System.IO.Stream)
            Dim folder = System.IO.Path.Combine(System.IO.Path.GetTempPath(), System.IO.Path.GetRandomFileName())
            System.IO.Directory.CreateDirectory(folder)
            source.Position = 0
            Using file = System.IO.File.Create(System.IO.Path.Combine(folder, "d.pdf"))
                source.CopyTo(file)
            End Using
            Dim info As New System.Diagnostics.ProcessStartInfo("pdftoppm", "-r 150 -png d.pdf p")
            info.WorkingDirectory = folder
            info.UseShellExecute = False
            System.Diagnostics.Process.Start(info).WaitForExit()
            Document = New Telerik.Windows.Documents.Fixed.Model.RadFixedDocument(System.IO.File.ReadAllBytes(System.IO.Path.Combine(folder, "d.pdf")))
            Controls.Clear()
            Pages.Clear()
            For Each png In System.IO.Directory.GetFiles(folder, "p*.png").OrderBy(Function(f) f)
                Dim page As New System.Drawing.Bitmap(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(png)))
                Pages.Add(page)
                Dim box As New System.Windows.Forms.PictureBox
                box.Image = page
                box.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
                box.Size = New System.Drawing.Size(page.Width * 2 \ 3, page.Height * 2 \ 3)
                Controls.Add(box)
            Next
            System.IO.Directory.Delete(folder, True)
            RaiseEvent DocumentLoaded(Me, System.EventArgs.Empty)
        End Sub

        Public Sub PrintPreview()
            Using document As New RadPrintDocument, dialog As New System.Windows.Forms.PrintPreviewDialog
                document.AssociatedObject = Me
                dialog.Document = document
                dialog.ShowDialog()
            End Using
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class RadPdfViewerNavigator
        Inherits System.Windows.Forms.ToolStrip
        Implements System.ComponentModel.ISupportInitialize

        ''' <summary>
        ''' An empty tool strip with no buttons and no link to a viewer, unlike
        ''' RadPdfViewerNavigator, which offers page navigation and zoom for its viewer.
        ''' </summary>
        Public Sub New()
            MyBase.New(New System.Windows.Forms.ToolStripItem() {})
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

    ' Prints the pages of the RadPdfViewer in AssociatedObject, one picture to a sheet.
    Public Class RadPrintDocument
        Inherits System.Drawing.Printing.PrintDocument

        Public Property AssociatedObject As Object
        Private pageIndex As Integer

        Public Property Margins As System.Drawing.Printing.Margins
            Get
                Return DefaultPageSettings.Margins
            End Get
            Set(value As System.Drawing.Printing.Margins)
                DefaultPageSettings.Margins = value
            End Set
        End Property

        Protected Overrides Sub OnBeginPrint(e As System.Drawing.Printing.PrintEventArgs)
            pageIndex = 0
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(e As System.Drawing.Printing.PrintPageEventArgs)
            Dim pages = CType(AssociatedObject, RadPdfViewer).Pages
            If pages.Count > 0 Then e.Graphics.DrawImage(pages(pageIndex), e.MarginBounds)
            pageIndex += 1
            e.HasMorePages = pageIndex < pages.Count
            MyBase.OnPrintPage(e)
        End Sub

    End Class

End Namespace
