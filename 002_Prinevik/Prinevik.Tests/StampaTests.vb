Imports UglyToad.PdfPig

''' <summary>The order report (OrdineReport) and the printouts made from it.</summary>
Public Class StampaTests
    Implements IDisposable

    Private ReadOnly _db As New TestDatabase
    ''' <summary>
    ''' Id of the order the constructor stores, read back as MAX(IDORDINE).
    ''' </summary>
    Private ReadOnly _id As Integer

    ''' <summary>
    ''' Each test gets a new database holding the catalogue and one order, numbered A-17 and dated
    ''' today, with the agent's credentials in the settings.
    ''' </summary>
    Public Sub New()
        _db.Catalogo()
        _id = _db.Ordine("A-17", Today)
        Utente("A", "agente1", "segreta1")
    End Sub

    <Fact>
    Public Sub TheReport_ExportsAPdfWithTheCustomerAndEachLine()
        Dim pdf As New MemoryStream
        ' The report is exported into memory and its bytes are read back with PdfPig; the page
        ' texts are joined with spaces.
        OrdineService.CreaOrdinePDF(_id).ExportToPdf(pdf)
        Using document = PdfDocument.Open(pdf.ToArray)
            Dim text = String.Join(" ", document.GetPages().Select(Function(p) p.Text))
            ' The extracted text runs the two parts of the customer's name, RAG_SOC_CF and
            ' RAG_SOC_CF_INT, together with no space between them.
            Assert.Contains("Ferramenta BianchiS.n.c.", text)
            Assert.Contains("Tel. 02 1234567", text)
            Assert.Contains("Magazzino Bianchi", text)
            Assert.Contains("VITE10", text)
            Assert.Contains("Tassello nylon 8 mm", text)
        End Using
    End Sub

    <Fact>
    Public Sub StampaOrdinePdf_ShowsThePreviewInTheMainWindow()
        Using main As New Form With {.IsMdiContainer = True}
            main.Show()
            OrdineService.StampaOrdinePdf(_id, main)
            ' The preview has to be the only MDI child of the main window.
            Dim preview = Assert.IsType(Of DevExpress.XtraPrinting.Preview.PrintPreviewRibbonFormEx)(main.MdiChildren.Single)
            Assert.Equal("Anteprima ordine Ferramenta Bianchi-A-17", preview.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StampaOrdine_WritesTheOrderAsText()
        ' The written file is found by difference with this snapshot of the temp folder, so any
        ' other .txt file appearing there meanwhile makes Single fail.
        Dim before = Directory.GetFiles(Path.GetTempPath(), "*.txt")
        OrdineService.StampaOrdine(_id)
        Dim written = Directory.GetFiles(Path.GetTempPath(), "*.txt").Except(before).Single
        Dim text = File.ReadAllText(written)
        File.Delete(written)
        Assert.Contains("Ordine: A-17", text)
        Assert.Contains("Destinazione: Magazzino Bianchi, Via Larga 3 (20090) Segrate (MI)", text)
    End Sub

    <Fact>
    Public Sub TheUnavailableWarning_IsRaisedAboveTheStock_NotForALineWithNoStockFigure()
        ' A quantity of 5 over a stock of 2 raises the warning; with Giacenza left unset, it is
        ' not raised.
        Assert.True(New RigaInfo With {.Qta = 5, .Giacenza = 2}.WarningNonDisponibile)
        Assert.False(New RigaInfo With {.Qta = 5}.WarningNonDisponibile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _db.Dispose()
    End Sub
End Class
