''' <summary>A new order through ordineForm, as the user enters it.</summary>
Public Class OrdineTests
    Implements IDisposable

    Private ReadOnly _db As New TestDatabase
    Private ReadOnly _form As ordineForm

    Public Sub New()
        ' The catalogue and the agent login come first, because the form reads them while it
        ' loads.
        _db.Catalogo()
        Utente("A", "agente1", "segreta1")
        _form = New ordineForm
        _form.Show()
        ' Customers, articles and promotions load in the background, and their lookups stay
        ' disabled until loaded, so the test waits for all three.
        Attendi(Function() _form.lkpListino.Enabled AndAlso _form.lkpPromo.Enabled AndAlso _form.SearchLookUpEditCliente.Enabled)
        ' Choosing customer 01001 starts the destinations load, whose lookup is enabled once that
        ' load is done.
        _form.SearchLookUpEditCliente.EditValue = "01001"
        Attendi(Function() _form.lkpDestinazioni.Enabled)
        _form.dtpConsegna.EditValue = Today.AddDays(7)
        _form.txtNumero.Text = "A-17"
    End Sub

    ''' <summary>Chooses the article, types the quantity and presses Aggiungi, answering any message.</summary>
    Private Function Aggiungi(cdart As String, qta As String) As List(Of String)
        _form.lkpListino.EditValue = cdart
        _form.txtQta.Text = qta
        ' Any message shown while adding is answered with OK and returned, so an empty list means
        ' the line was accepted without complaint.
        Using answer As New DialogAnswer("OK")
            Premi(_form.btnAdd)
            Return answer.Texts
        End Using
    End Function

    <Fact>
    Public Sub Save_WritesTheOrderAndItsLines()
        Assert.Equal("Ferramenta Bianchi", _form.lblDitta.Text)
        ' Choosing the customer filled in its name, its payment terms and its default goods
        ' destination.
        Assert.Equal("Bonifico 30 gg", _form.lblPagamento.Text)
        Assert.Equal("Magazzino Bianchi", _form.txtDescDestMerce.Text)
        Assert.Empty(Aggiungi("VITE10", "20"))
        Assert.Empty(Aggiungi("TASS08", "5"))
        Using answer As New DialogAnswer("No")
            _form.bbiSalva.PerformClick()
            ' Saving asks first whether to send and then whether to print; No to both keeps the
            ' order local and closes the form.
            Assert.Equal({"Vuoi inviare adesso l'ordine ?", "Vuoi stampare l'ordine ?"}, answer.Texts)
        End Using
        Dim id = CInt(_db.Query("SELECT MAX(IDORDINE) FROM ORDINI").Rows(0)(0))
        Dim ordine = OrdineService.GetOrdine(id)
        Assert.Equal("A-17", ordine.Numero)
        Assert.Equal("01001", ordine.Cliente.COD_CF)
        Assert.Equal(Today.AddDays(7), ordine.Consegna)
        Assert.Equal({"VITE10", "TASS08"}, ordine.Righe.Select(Function(r) r.CdArt))
        Assert.Equal({20, 5}, ordine.Righe.Select(Function(r) r.Qta))
        Dim vite = ordine.Righe(0)
        ' Worked check: 20 screws at 0.25 with a 0.5 discount give 20 × 0.25 × (1 − 0.5) = 2.50
        ' net.
        Assert.Equal(0.25D, vite.Prezzo)
        Assert.Equal(0.5D, vite.Sconto1)
        Assert.Equal(2.5D, vite.ImportoNetto)
        Assert.Equal(ordine.Righe.Sum(Function(r) r.ImportoNetto), ordine.Totale)
        Assert.True(_form.IsDisposed)
    End Sub

    <Fact>
    Public Sub Add_RefusesAQuantityBelowOneOrNotAMultipleOfTheMinimum()
        ' A quantity of 0 is below the floor of 1, and 15 is refused because VITE10 is sold in
        ' multiples of 10, so neither call adds a line.
        Assert.Equal({"Non è possibile inserire quantità minori di 1"}, Aggiungi("VITE10", "0"))
        Assert.Contains("Bisogna inserire multipli di 10", Aggiungi("VITE10", "15").Single)
        Assert.Equal(0, _form.GridView1.RowCount)
    End Sub

    <Fact>
    Public Sub AQuantityOfZeroTypedInTheGrid_IsRefusedAndBecomesOne()
        Aggiungi("TASS08", "5")
        Using answer As New DialogAnswer("OK")
            ' Editing the quantity in the grid runs the same floor check, and after the refusal
            ' the cell is set to 1.
            _form.GridView1.SetRowCellValue(0, _form.GridView1.Columns("Qta"), "0")
            Assert.Equal({"Non è possibile inserire quantità minori di 1"}, answer.Texts)
        End Using
        Assert.Equal(1, CInt(_form.GridView1.GetRowCellValue(0, "Qta")))
    End Sub

    <Fact>
    Public Sub ThePromotionDiscount_OutsideItsRangeIsRefused_InsideIsAppliedToItsLines()
        Aggiungi("VITE10", "20")
        Aggiungi("TASS08", "5")
        ' An extra discount of 0.2 on promotion 1 is outside its allowed range and is refused. An
        ' extra of 0.1 is accepted, and only the second line's Sconto2 receives it while the first
        ' stays 0.
        _form.lkpPromo.EditValue = 1
        _form.txtScExtra.EditValue = 0.2D
        Using answer As New DialogAnswer("OK")
            Premi(_form.btnApplicaPromo)
            Assert.StartsWith("Lo sconto consentito per la promozione Natale", answer.Texts.Single)
        End Using
        _form.txtScExtra.EditValue = 0.1D
        Premi(_form.btnApplicaPromo)
        Assert.Equal({0D, 0.1D}, Enumerable.Range(0, 2).Select(Function(i) CDec(_form.GridView1.GetRowCellValue(i, "Sconto2"))))
    End Sub

    <Fact>
    Public Sub ClearingTheCustomer_ClearsItsDetails()
        _form.SearchLookUpEditCliente.EditValue = Nothing
        ' Clearing the customer starts the destinations worker, and waiting until it is idle lets
        ' the cleared fields settle.
        Attendi(Function() Not _form.bwDestinazioni.IsBusy)
        Assert.Equal("", _form.lblDitta.Text)
        Assert.Equal("", _form.txtDescDestMerce.Text)
    End Sub

    <Fact>
    Public Sub ALoadThatFails_IsShown_AndItsLookupStaysDisabled()
        ' Dropping the table makes the next destinations load fail with an error that names the
        ' table.
        _db.Query("DROP TABLE DESTINAZIONI")
        Using answer As New DialogAnswer("OK")
            _form.SearchLookUpEditCliente.EditValue = "01002"
            Attendi(Function() answer.Texts.Count = 1)
            Assert.Contains("DESTINAZIONI", answer.Texts.Single)
        End Using
        ' no database file at all: customers, articles and promotions
        AppDomain.CurrentDomain.SetData("DataDirectory", Path.Combine(_db.Folder, "assente"))
        Using form As New ordineForm, answer As New DialogAnswer("OK")
            form.Show()
            Attendi(Function() answer.Texts.Count = 3 AndAlso Not form.bwClienti.IsBusy)
            Assert.All(answer.Texts, Sub(text) Assert.Contains("prinevik.mdb", text))
            ' A failed load leaves its lookup disabled.
            Assert.False(form.SearchLookUpEditCliente.Enabled)
            Assert.False(form.lkpListino.Enabled)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A test that saved has already disposed the form; otherwise closing it may ask about
        ' saving, which is answered No.
        If Not _form.IsDisposed Then
            Using New DialogAnswer("No")
                _form.Dispose()
            End Using
        End If
        _db.Dispose()
    End Sub
End Class
