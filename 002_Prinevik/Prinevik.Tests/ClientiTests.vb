''' <summary>
''' Fills the customer table and opens clientiForm as an MDI child of a shown main window. It then
''' checks the grid: two rows ordered by code, with the company name and its second part joined by a
''' space, so a missing second part leaves a trailing space. Next it switches to the card view with
''' the same rows. Finally it checks that the print button opens a visible child titled Stampa
''' clienti in the main window.
''' </summary>
Public Class ClientiTests
    Implements IDisposable

    Private ReadOnly _db As New TestDatabase

    <Fact>
    Public Sub TheList_ShowsTheCustomers_WithTheCompanyNameJoined_AndPreviewsThemInTheMainWindow()
        _db.Query("INSERT INTO CLIENTI (COD_CF, RAG_SOC_CF, RAG_SOC_CF_INT) VALUES ('02', 'Verdi', 'S.r.l.'), ('01', 'Bianchi', NULL)")
        Using main As New Form With {.IsMdiContainer = True}, form As New clientiForm With {.MdiParent = main}
            main.Show()
            form.Show()
            Application.DoEvents()
            Assert.Equal(2, form.GridView1.RowCount)
            Assert.Equal("Bianchi ", form.GridView1.GetRowCellValue(0, "Ditta"))
            Assert.Equal("Verdi S.r.l.", form.GridView1.GetRowCellValue(1, "Ditta"))
            form.CardToolStripMenuItem.PerformClick()
            Assert.Same(form.CardView1, form.gcClienti.MainView)
            Assert.Equal(2, form.CardView1.RowCount)
            form.ToolStripButton3.PerformClick()
            Application.DoEvents()
            Assert.True(main.MdiChildren.Single(Function(f) f.Text = "Stampa clienti").Visible)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _db.Dispose()
    End Sub
End Class
