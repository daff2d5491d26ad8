''' <summary>Elenco ordini (ordiniForm) and Modifica ordine (EditOrdineForm).</summary>
Public Class OrdiniTests
    Implements IClassFixture(Of ServerFixture), IDisposable

    Private ReadOnly _db As New TestDatabase
    ''' <summary>
    ''' Three orders of different ages, from today, three months back and two years back, exercise
    ''' the period filters.
    ''' </summary>
    Private ReadOnly _oggi, _treMesi, _dueAnni As Integer

    Public Sub New(server As ServerFixture)
        ' Each Ordine call writes one order and returns its id; the line counts below show that
        ' each order gets two lines.
        server.Point()
        _db.Catalogo()
        Utente("A", "agente1", "segreta1")
        _dueAnni = _db.Ordine("V-1", Today.AddYears(-2))
        _treMesi = _db.Ordine("V-2", Today.AddMonths(-3))
        _oggi = _db.Ordine("V-3", Today)
    End Sub

    Private Shared Function Numeri(form As ordiniForm) As IEnumerable(Of String)
        ' Reads the NUMERO cell of every row in grid order.
        Return Enumerable.Range(0, form.GridView1.RowCount).Select(Function(i) CStr(form.GridView1.GetRowCellValue(i, "NUMERO")))
    End Function

    <Fact>
    Public Sub TheList_ShowsTheOrdersOfThePeriodChosen_WithTheirLines()
        Using form As New ordiniForm, probe As New DialogAnswer("OK")
            form.Show()
            Application.DoEvents()
            Assert.Empty(probe.Texts)
            ' The default period leaves out the two-year-old order, and rows run newest first.
            Assert.Equal({"V-3", "V-2"}, Numeri(form))
            form.GridView1.FocusedRowHandle = 1
            ' Focusing row 1 (V-2) shows its two lines in the detail grid, each carrying its id.
            Assert.Equal({_treMesi, _treMesi}, Enumerable.Range(0, form.GridView2.RowCount).Select(Function(i) CInt(form.GridView2.GetRowCellValue(i, "IDORDINE"))))
            form.bci1Mese.PerformClick()
            ' One month keeps only today's order, Tutto shows all three, and only one period
            ' button stays checked.
            Assert.Equal({"V-3"}, Numeri(form))
            form.bciTutto.PerformClick()
            Assert.Equal({"V-3", "V-2", "V-1"}, Numeri(form))
            Assert.True(form.bciTutto.Checked)
            Assert.False(form.bci1Mese.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Edit_ChangesAQuantityAndAddsALine_SavedBack()
        Using form As New EditOrdineForm With {.IdOrdine = _oggi}
            ' LoadOrdine reads the order before the form is shown, so the order's data is in place
            ' when the background loads finish.
            form.LoadOrdine()
            form.Show()
            Attendi(Function() form.lkpListino.Enabled AndAlso form.lkpDestinazioni.Enabled)
            Assert.Equal("Ferramenta Bianchi", form.lblDitta.Text)
            Assert.Equal("Magazzino Bianchi", form.txtDescDestMerce.Text)
            ' The first line's quantity becomes 30 and two KIT01 are added as a third line; saving
            ' must keep the order number.
            form.GridView1.SetRowCellValue(0, form.GridView1.Columns("Qta"), "30")
            form.lkpListino.EditValue = "KIT01"
            form.txtQta.Text = "2"
            Premi(form.btnAdd)
            Using answer As New DialogAnswer("No")
                form.bbiSalva.PerformClick()
                Assert.Equal({"Vuoi inviare adesso l'ordine ?", "Vuoi stampare l'ordine ?"}, answer.Texts)
            End Using
            Assert.True(form.IsDisposed)
        End Using
        Dim ordine = OrdineService.GetOrdine(_oggi)
        Assert.Equal({"VITE10", "TASS08", "KIT01"}, ordine.Righe.Select(Function(r) r.CdArt))
        Assert.Equal({30, 5, 2}, ordine.Righe.Select(Function(r) r.Qta))
        Assert.Equal("V-3", ordine.Numero)
    End Sub

    <Fact>
    Public Sub Edit_ADestinationListThatCantBeRead_IsShown()
        Using form As New EditOrdineForm With {.IdOrdine = _oggi}
            form.LoadOrdine()
            ' Dropping DESTINAZIONI after the order is loaded but before the form is shown makes
            ' only the destinations load fail.
            _db.Query("DROP TABLE DESTINAZIONI")
            Using answer As New DialogAnswer("OK")
                form.Show()
                ' Waits for the one error and for the articles, which load separately and still
                ' succeed.
                Attendi(Function() answer.Texts.Count = 1 AndAlso form.lkpListino.Enabled)
                Assert.Contains("DESTINAZIONI", answer.Texts.Single)
            End Using
            Assert.False(form.lkpDestinazioni.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Invia_SendsTheFocusedOrder_MarksItSentAndSaysSo_AWrongPasswordShowsOnlyTheRefusal()
        Using form As New ordiniForm
            form.Show()
            Application.DoEvents()
            ' The wrong password is set after the list has loaded, so only the send is affected.
            Utente("A", "agente1", "sbagliata")
            Using answer As New DialogAnswer("OK")
                form.bbiInvia.PerformClick()
                ' The refusal is the only message shown, so no success message follows a failed
                ' send.
                Assert.Contains("Autenticazione fallita", answer.Texts.Single)
            End Using
            Assert.False(OrdineService.GetOrdine(_oggi).Inviato)
            Utente("A", "agente1", "segreta1")
            Using answer As New DialogAnswer("OK")
                form.bbiInvia.PerformClick()
                Assert.Equal({"Procedura eseguita correttamente."}, answer.Texts)
            End Using
            ' A successful send shows the confirmation and sets the INVIATO cell of the focused
            ' row.
            Assert.True(CBool(form.GridView1.GetFocusedRowCellValue("INVIATO")))
        End Using
        Assert.True(OrdineService.GetOrdine(_oggi).Inviato)
    End Sub

    <Fact>
    Public Sub Stampa_PreviewsTheFocusedOrderInTheMainWindow()
        Using main As New Form With {.IsMdiContainer = True}, form As New ordiniForm With {.MdiParent = main}
            main.Show()
            form.Show()
            Application.DoEvents()
            ' Row 1 is V-2, and the preview's title joins the company name and the order number
            ' with a dash.
            form.GridView1.FocusedRowHandle = 1
            form.bbiStampa.PerformClick()
            Assert.Contains(main.MdiChildren, Function(f) f.Text = "Anteprima ordine Ferramenta Bianchi-V-2")
        End Using
    End Sub

    <Fact>
    Public Sub ASentOrder_IsNotOpenedForEditing()
        ' Marking today's order as sent makes Modifica refuse it, and no edit form may be opened.
        _db.Query("UPDATE ORDINI SET INVIATO=1 WHERE IDORDINE=@p0", _oggi)
        Using form As New ordiniForm, answer As New DialogAnswer("OK")
            form.Show()
            Application.DoEvents()
            form.bbiModifica.PerformClick()
            Assert.Equal({"L'ordine è già stato inviato e non può essere modificato."}, answer.Texts)
            Assert.False(Application.OpenForms.OfType(Of EditOrdineForm).Any)
        End Using
    End Sub

    <Fact>
    Public Sub Delete_AsksThenRemovesTheOrderWithItsLines()
        Using form As New ordiniForm, answer As New DialogAnswer("Yes")
            form.Show()
            Application.DoEvents()
            ' The focused row defaults to the first one, today's order; Yes confirms the deletion,
            ' and the list keeps only V-2 in the default period.
            form.bbiElimina.PerformClick()
            Assert.Equal({"Confermi la cancellazione dell'ordine 01001-Ferramenta Bianchi?"}, answer.Texts)
            Assert.Equal({"V-2"}, Numeri(form))
        End Using
        Assert.Empty(_db.Query("SELECT * FROM ORDINI WHERE IDORDINE=@p0", _oggi).Rows)
        Assert.Empty(_db.Query("SELECT * FROM RIGHEORDINI WHERE IDORDINE=@p0", _oggi).Rows)
        ' Only the deleted order's lines are removed, and four remain for the other two orders.
        Assert.Equal(4, _db.Query("SELECT * FROM RIGHEORDINI").Rows.Count)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _db.Dispose()
    End Sub
End Class
