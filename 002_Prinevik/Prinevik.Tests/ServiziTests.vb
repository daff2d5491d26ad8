''' <summary>The service actions of Impostazioni and the version check, against the server stand-in.</summary>
Public Class ServiziTests
    Implements IClassFixture(Of ServerFixture), IDisposable

    ''' <summary>
    ''' Shared through IClassFixture: xUnit starts one ServerFixture for all tests of this class and
    ''' hands it to each new instance.
    ''' </summary>
    Private ReadOnly _server As ServerFixture
    ''' <summary>
    ''' Declared before _dlg, so its initializer runs first and the new database file and
    ''' DataDirectory are in place when the dialog is created. Each test gets its own, because xUnit
    ''' builds a new class instance per test.
    ''' </summary>
    Private ReadOnly _db As New TestDatabase
    Private ReadOnly _dlg As New ImpostazioniDialog

    Public Sub New(server As ServerFixture)
        _server = server
        ' The service addresses are global settings that every ServerFixture constructor
        ' overwrites, so they are pointed back at this class's server before each test.
        server.Point()
        _dlg.Show()
    End Sub

    ''' <summary>
    ''' Fills the user type, code and password as the user would, then clicks the test-login button.
    ''' The DialogAnswer is created before the click so it can answer the message boxes the handler
    ''' raises, using the given clicks in order. It is disposed straight after the click, and its
    ''' Texts still hold what those boxes said.
    ''' </summary>
    Private Function TestLogin(tipo As String, utente As String, password As String, ParamArray clicks As String()) As DialogAnswer
        _dlg.cbTipoUtente.SelectedValue = tipo
        _dlg.txtUtente.Text = utente
        _dlg.txtPassword.Text = password
        Dim answer As New DialogAnswer(clicks)
        Premi(_dlg.btnTestLogin)
        answer.Dispose()
        Return answer
    End Function

    <Fact>
    Public Sub TestLogin_Agent_WelcomesOrShowsTheRefusal()
        Assert.Equal({"Benvenuto Mario Rossi"}, TestLogin("A", "agente1", "segreta1", "OK").Texts)
        Assert.Equal({"Utente o password non validi."}, TestLogin("A", "agente1", "sbagliata", "OK").Texts)
    End Sub

    <Fact>
    Public Sub TestLogin_Distributor_FillsTheCompanyFromTheService()
        ' For a distributor the dialog shows the welcome, then the notice that the company data
        ' were updated, and the company fields now hold the service's values.
        Dim answer = TestLogin("D", "C1001-1", "segreta2", "OK")
        Assert.Equal({"Benvenuto Ferramenta Bianchi", "I dati dell'anagrafica sono stati aggiornati"}, answer.Texts)
        Assert.Equal("Ferramenta Bianchi", _dlg.txtRag1.Text)
        Assert.Equal("Via Roma 10", _dlg.txtIndirizzo.Text)
        Assert.Equal({"Utente o password non validi."}, TestLogin("D", "C1001-1", "sbagliata", "OK").Texts)
    End Sub

    <Fact>
    Public Sub AggiornaDestinazione_FillsTheCompanyWithTheUsersDestination()
        ' Only the user code is set. The fields end up with the destination's name, town and
        ' e-mail rather than the company's.
        _dlg.txtUtente.Text = "C1001-1"
        ' the designer hides the button; its handler is what is tested here
        _dlg.btnAggiornaDestinazione.Visible = True
        Using answer As New DialogAnswer("OK")
            Premi(_dlg.btnAggiornaDestinazione)
            Assert.Equal({"I dati dell'anagrafica sono stati aggiornati"}, answer.Texts)
        End Using
        Assert.Equal("Magazzino Bianchi", _dlg.txtRag1.Text)
        Assert.Equal("Segrate", _dlg.txtComune.Text)
        Assert.Equal("magazzino@bianchi.example", _dlg.txtEmail.Text)
    End Sub

    <Fact>
    Public Sub TestEmail_LandsInTheOutbox_WithoutRecipientTheServiceRefusalIsShown()
        _dlg.txtEmailFrom.Text = "mario@rossi.it"
        ' The first box raised by the link is answered No and the next OK; the last text is the
        ' outcome of the test mail.
        Using answer As New DialogAnswer("No", "OK")
            Premi(_dlg.llTest)
            Assert.Equal("Il test è stato eseguito correttamente.", answer.Texts.Last)
        End Using
        ' Single requires exactly one message in the outbox, searched through its subfolders; only
        ' this test sends mail to the class's server.
        Dim message = File.ReadAllText(Directory.GetFiles(_server.Outbox, "messaggio.txt", SearchOption.AllDirectories).Single)
        Assert.Contains("To: mario@rossi.it", message)
        Assert.Contains("Subject: Test di invio mail da PRINEVIK", message)

        ' With the sender field emptied, the message has no recipient, and the service's refusal
        ' is the last text shown.
        _dlg.txtEmailFrom.Text = ""
        Using answer As New DialogAnswer("No", "OK")
            Premi(_dlg.llTest)
            Assert.Equal("Il messaggio non ha destinatari.", answer.Texts.Last)
        End Using
    End Sub

    ''' <summary>
    ''' Closes the dialog, then deletes the database folder.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _dlg.Dispose()
        _db.Dispose()
    End Sub
End Class
