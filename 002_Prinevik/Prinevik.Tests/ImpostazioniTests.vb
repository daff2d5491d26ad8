''' <summary>
''' Drives ImpostazioniDialog as a user would, each test on its own database that is disposed at the
''' end. Saving valid data shows no message and disposes the dialog. It also stores the user name in
''' Impostazioni and writes the company as the customer row with code -1. A new dialog then shows
''' the stored email, the town and user type A. A malformed email address is refused with one
''' message: the dialog stays open, the stored address stays empty and no customer row is written.
''' Closing asks about saving only after a field has changed, and answering Cancel keeps the dialog
''' open.
''' </summary>
Public Class ImpostazioniTests
    Implements IDisposable

    Private ReadOnly _db As New TestDatabase

    <Fact>
    Public Sub Save_StoresSettingsAndCompany_ShownAgainOnTheNextOpening()
        Utente("A", "", "")
        Using dlg As New ImpostazioniDialog, probe As New DialogAnswer("OK")
            dlg.Show()
            dlg.txtUtente.Text = "agente1"
            dlg.txtNome.Text = "Mario Rossi"
            dlg.txtEmailFrom.Text = "mario@rossi.it"
            dlg.txtRag1.Text = "Rossi Forniture"
            dlg.txtComune.Text = "Bergamo"
            dlg.btnSalva.PerformClick()
            Assert.Empty(probe.Texts)
            Assert.True(dlg.IsDisposed)
        End Using
        Assert.Equal("agente1", Impostazioni.utente)
        Assert.Equal("Rossi Forniture", _db.Query("SELECT RAG_SOC_CF FROM CLIENTI WHERE COD_CF='-1'").Rows(0)(0))
        Using dlg As New ImpostazioniDialog
            dlg.Show()
            Assert.Equal("mario@rossi.it", dlg.txtEmailFrom.Text)
            Assert.Equal("Bergamo", dlg.txtComune.Text)
            Assert.Equal("A", dlg.cbTipoUtente.SelectedValue)
        End Using
    End Sub

    <Fact>
    Public Sub AWrongEmailAddress_IsRefused_AndNothingIsSaved()
        Impostazioni.emailFrom = ""
        Using dlg As New ImpostazioniDialog, answer As New DialogAnswer("OK")
            dlg.Show()
            dlg.txtEmailFrom.Text = "non-un-indirizzo"
            dlg.btnSalva.PerformClick()
            Assert.Equal({"L'indirizzo email non è corretto."}, answer.Texts)
            Assert.False(dlg.IsDisposed)
        End Using
        Assert.Equal("", Impostazioni.emailFrom)
        Assert.Empty(_db.Query("SELECT * FROM CLIENTI").Rows)
    End Sub

    <Fact>
    Public Sub Closing_AsksOnlyWhenSomethingChanged_CancelKeepsItOpen()
        Using dlg As New ImpostazioniDialog, answer As New DialogAnswer("Cancel")
            dlg.Show()
            dlg.btnEsci.PerformClick()
            Assert.Empty(answer.Captions)
            Assert.True(dlg.IsDisposed)
        End Using
        Using dlg As New ImpostazioniDialog, answer As New DialogAnswer("Cancel")
            dlg.Show()
            dlg.txtNome.Text = "Altro nome"
            dlg.btnEsci.PerformClick()
            Assert.Equal({"Vuoi salvare le modifiche ?"}, answer.Texts)
            Assert.False(dlg.IsDisposed)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _db.Dispose()
    End Sub
End Class
