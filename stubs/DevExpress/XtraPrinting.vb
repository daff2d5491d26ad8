' Stand-in for DevExpress (DevExpress.XtraPrinting): a printing system that holds the pages of a
' document, draws them in a preview and on the printer, and writes them as PDF (PdfPig) and XLS (NPOI).
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO
Imports UglyToad.PdfPig.Core
Imports UglyToad.PdfPig.Writer

Namespace DevExpress.XtraPrinting
    ''' <summary>A text on a page, its bounds in hundredths of an inch.</summary>
    Friend Class PageItem
        Public Bounds As RectangleF
        Public Text As String
        Public Font As Font
        Public Alignment As StringAlignment
    End Class

    Friend Class Page
        Public ReadOnly Items As New List(Of PageItem)
    End Class

    ''' <summary>Lays out texts on A4 pages, top to bottom, starting a new page when one is full.</summary>
    Friend Class DocumentBuilder
        Public Const PageWidth As Single = 827, PageHeight As Single = 1169, Margin As Single = 50
        Public ReadOnly Pages As New List(Of Page)
        Private _y As Single = PageHeight

        ''' <summary>Room for a block of the given height; returns its top.</summary>
        Public Function Reserve(height As Single) As Single
            If Pages.Count = 0 OrElse _y + height > PageHeight - Margin Then
                Pages.Add(New Page)
                _y = Margin
            End If
            Dim top = _y
            _y += height
            Return top
        End Function

        Public Sub Add(bounds As RectangleF, text As String, font As Font, Optional alignment As StringAlignment = StringAlignment.Near)
            Pages.Last.Items.Add(New PageItem With {.Bounds = bounds, .Text = text, .Font = font, .Alignment = alignment})
        End Sub

        ''' <summary>A row of cells across the printable width, the widths in proportion.</summary>
        Public Sub AddRow(texts As IList(Of String), widths As IList(Of Single), font As Font)
            Dim height = font.GetHeight(100) + 6
            Dim top = Reserve(height)
            Dim scale = (PageWidth - 2 * Margin) / Math.Max(widths.Sum, 1)
            Dim x = Margin
            For i = 0 To texts.Count - 1
                Add(New RectangleF(x, top, widths(i) * scale, height), texts(i), font)
                x += widths(i) * scale
            Next
        End Sub
    End Class

    Public Class PrintingSystem
        Inherits Component
        Implements ISupportInitialize

        Friend Pages As New List(Of Page)
        Private _preview As Preview.PrintPreviewFormEx

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Links As New List(Of Object)

        ''' <summary>The preview window that ShowPreview shows.</summary>
        Public ReadOnly Property PreviewFormEx As Preview.PrintPreviewFormEx
            Get
                If _preview Is Nothing OrElse _preview.IsDisposed Then _preview = New Preview.PrintPreviewFormEx With {.PrintingSystem = Me}
                Return _preview
            End Get
        End Property

        Friend Sub DrawPage(g As Graphics, page As Page)
            For Each item In page.Items
                Using format As New StringFormat With {.Alignment = item.Alignment, .Trimming = StringTrimming.EllipsisCharacter}
                    g.DrawString(item.Text, item.Font, Brushes.Black, item.Bounds, format)
                End Using
            Next
        End Sub

        ''' <summary>Prints every page on the printer chosen in the system's print dialog.</summary>
        Public Sub Print()
            ' The system's print dialog comes up first, and nothing prints when it is cancelled.
            ' DevExpress's PrintingSystem.Print sends the document to the default printer with no
            ' dialog; its PrintDlg is the one that asks.
            Using document As New PrintDocument, dialog As New PrintDialog With {.Document = document, .UseEXDialog = True}
                If dialog.ShowDialog() <> DialogResult.OK Then Return
                Dim index = 0
                AddHandler document.PrintPage, Sub(s, e)
                                                   If index < Pages.Count Then DrawPage(e.Graphics, Pages(index))
                                                   index += 1
                                                   e.HasMorePages = index < Pages.Count
                                               End Sub
                document.Print()
            End Using
        End Sub

        ''' <summary>
        ''' Only the texts of the pages reach the PDF, each page as A4 in a single font, while
        ''' DevExpress exports the document as it is drawn, with its own fonts.
        ''' </summary>
        Public Sub ExportToPdf(stream As Stream)
            Dim builder As New PdfDocumentBuilder
            Dim fontFile = FontFiles.FirstOrDefault
            Dim regular = If(fontFile Is Nothing, builder.AddStandard14Font(UglyToad.PdfPig.Fonts.Standard14Fonts.Standard14Font.Helvetica),
                             builder.AddTrueTypeFont(File.ReadAllBytes(fontFile)))
            For Each page In Pages
                Dim pdfPage = builder.AddPage(UglyToad.PdfPig.Content.PageSize.A4)
                For Each item In page.Items.Where(Function(i) Not String.IsNullOrEmpty(i.Text))
                    Dim size = item.Font.SizeInPoints
                    Dim y = (DocumentBuilder.PageHeight - item.Bounds.Top) * 0.72 - size
                    For Each line In item.Text.Replace(vbCr, "").Split(ChrW(10))
                        ' When no TrueType font is found on the machine, every character above 127
                        ' is written as "?", which DevExpress does not do.
                        pdfPage.AddText(If(fontFile Is Nothing, AsciiOnly(line), line), size, New PdfPoint(item.Bounds.Left * 0.72, y), regular)
                        y -= size * 1.2
                    Next
                Next
            Next
            Dim bytes = builder.Build()
            stream.Write(bytes, 0, bytes.Length)
        End Sub

        Private Shared ReadOnly Property FontFiles As IEnumerable(Of String)
            Get
                Dim folder = "/usr/share/fonts"
                If Not Directory.Exists(folder) Then folder = Environment.GetFolderPath(Environment.SpecialFolder.Fonts)
                If String.IsNullOrEmpty(folder) OrElse Not Directory.Exists(folder) Then Return {}
                Return Directory.GetFiles(folder, "*.ttf", SearchOption.AllDirectories).OrderBy(Function(f) If(Path.GetFileName(f) = "DejaVuSans.ttf" OrElse Path.GetFileName(f).ToLower = "arial.ttf", 0, 1))
            End Get
        End Property

        Private Shared Function AsciiOnly(text As String) As String
            Return New String(text.Select(Function(c) If(AscW(c) < 128, c, "?"c)).ToArray)
        End Function

        ''' <summary>One sheet; the texts of a page that share a line become a row, left to right.</summary>
        Public Sub ExportToXls(stream As Stream)
            ' All pages go to one sheet named Foglio1 as plain text cells, with no widths or
            ' fonts. DevExpress's XLS export keeps the layout and formatting of the pages.
            Dim workbook As New NPOI.HSSF.UserModel.HSSFWorkbook
            Dim sheet = workbook.CreateSheet("Foglio1")
            Dim rowIndex = 0
            For Each page In Pages
                For Each line In page.Items.GroupBy(Function(i) CInt(i.Bounds.Top)).OrderBy(Function(g) g.Key)
                    Dim row = sheet.CreateRow(rowIndex)
                    Dim cellIndex = 0
                    For Each item In line.OrderBy(Function(i) i.Bounds.Left)
                        row.CreateCell(cellIndex).SetCellValue(item.Text)
                        cellIndex += 1
                    Next
                    rowIndex += 1
                Next
            Next
            workbook.Write(stream)
        End Sub

        Public Sub ExportToPdf(path As String)
            Using file As New FileStream(path, FileMode.Create)
                ExportToPdf(file)
            End Using
        End Sub

        Public Sub ExportToXls(path As String)
            Using file As New FileStream(path, FileMode.Create)
                ExportToXls(file)
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Makes the pages of a grid: its main view's visible columns, rows and summaries.</summary>
    Public Class PrintableComponentLink
        Inherits Component

        Private _printingSystem As PrintingSystem

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Component As Object
        Public ReadOnly Property ImageCollection As New Utils.ImageCollection

        Public Property PrintingSystem As PrintingSystem
            Get
                If _printingSystem Is Nothing Then _printingSystem = New PrintingSystem
                Return _printingSystem
            End Get
            Set(value As PrintingSystem)
                _printingSystem = value
            End Set
        End Property

        Public Property PrintingSystemBase As PrintingSystem
            Get
                Return PrintingSystem
            End Get
            Set(value As PrintingSystem)
                PrintingSystem = value
            End Set
        End Property

        ''' <summary>
        ''' A GridControl whose main view is a ColumnView is the only component that gives rows. Any
        ''' other component leaves one empty page, where DevExpress prints many kinds of printable
        ''' controls.
        ''' </summary>
        Public Sub CreateDocument()
            Dim builder As New DocumentBuilder
            Dim grid = TryCast(Component, XtraGrid.GridControl)
            Dim view = If(grid Is Nothing, Nothing, TryCast(grid.MainView, XtraGrid.Views.Base.ColumnView))
            If view IsNot Nothing Then
                Dim columns = view.VisibleColumns
                Dim widths = columns.Select(Function(c) CSng(Math.Max(c.Width, 20))).ToList
                ' the pages keep these fonts
                Dim bold As New Font(SystemFonts.DefaultFont.FontFamily, 8, FontStyle.Bold), plain As New Font(SystemFonts.DefaultFont.FontFamily, 8)
                builder.AddRow(columns.Select(Function(c) c.Caption).ToList, widths, bold)
                For handle = 0 To view.RowCount - 1
                    Dim h = handle
                    builder.AddRow(columns.Select(Function(c) view.CellText(h, c)).ToList, widths, plain)
                Next
                builder.AddRow(columns.Select(Function(c) String.Join(" ", c.Summary.Select(Function(s) s.Text(view.Rows)))).ToList, widths, bold)
            End If
            If builder.Pages.Count = 0 Then builder.Reserve(0)
            PrintingSystem.Pages = builder.Pages
        End Sub

        Public Sub ShowPreview()
            If PrintingSystem.Pages.Count = 0 Then CreateDocument()
            Dim preview = PrintingSystem.PreviewFormEx
            preview.PrintingSystem = PrintingSystem
            preview.ShowLoaded()
        End Sub

        Public Sub Print()
            If PrintingSystem.Pages.Count = 0 Then CreateDocument()
            PrintingSystem.Print()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraPrinting.Preview
    ''' <summary>Shows the pages of a printing system one under the other, with a button that prints them.</summary>
    Public Class PrintPreviewFormEx
        Inherits Form

        Private _printingSystem As PrintingSystem
        Private ReadOnly _pages As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown,
                                                             .WrapContents = False, .BackColor = Color.Gray}

        Public Sub New()
            Text = "Anteprima di stampa"
            Size = New Size(900, 700)
            Dim tools As New ToolStrip
            Dim print As New ToolStripButton("Stampa...")
            AddHandler print.Click, Sub() _printingSystem?.Print()
            tools.Items.Add(print)
            Controls.Add(_pages)
            Controls.Add(tools)
        End Sub

        Public Property PrintingSystem As PrintingSystem
            Get
                Return _printingSystem
            End Get
            Set(value As PrintingSystem)
                _printingSystem = value
                ShowPages()
            End Set
        End Property

        Private Sub ShowPages()
            _pages.Controls.Clear()
            If _printingSystem Is Nothing Then Return
            For Each page In _printingSystem.Pages
                Dim image As New Bitmap(CInt(DocumentBuilder.PageWidth), CInt(DocumentBuilder.PageHeight))
                Using g = Graphics.FromImage(image)
                    g.Clear(Color.White)
                    g.PageUnit = GraphicsUnit.Pixel
                    _printingSystem.DrawPage(g, page)
                End Using
                _pages.Controls.Add(New PictureBox With {.Image = image, .SizeMode = PictureBoxSizeMode.AutoSize, .Margin = New Padding(10)})
            Next
        End Sub

        Private _loaded As Boolean

        ''' <summary>Raises Load before the form is shown, so that a Load handler can still make it an MDI child.</summary>
        Friend Sub ShowLoaded()
            OnLoad(EventArgs.Empty)
            Show()
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            If _loaded Then Return
            _loaded = True
            MyBase.OnLoad(e)
        End Sub
    End Class

    Public Class PrintPreviewRibbonFormEx
        Inherits PrintPreviewFormEx
    End Class
End Namespace
