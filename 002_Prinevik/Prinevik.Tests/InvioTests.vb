''' <summary>Sending an order (InviaOrdine) to the server stand-in.</summary>
Public Class InvioTests
    Implements IClassFixture(Of ServerFixture), IDisposable

    Private ReadOnly _server As ServerFixture
    Private ReadOnly _db As New TestDatabase
    Private ReadOnly _id As Integer

    Public Sub New(server As ServerFixture)
        _server = server
        ' Points the program at the fixture's server and empties its outbox, so each test sees
        ' only what its own send produced.
        server.Point()
        For Each sent In Directory.GetFileSystemEntries(server.Outbox)
            If Directory.Exists(sent) Then Directory.Delete(sent, True) Else File.Delete(sent)
        Next
        ' Loads the catalogue and one order numbered A-17 dated today, and clears the sender
        ' address before each test.
        _db.Catalogo()
        _id = _db.Ordine("A-17", Today)
        Impostazioni.emailFrom = ""
    End Sub

    Private Function Email() As String
        ' Each mail lands in its own email_ folder; Single fails if none or more than one mail was
        ' sent.
        Return Directory.GetDirectories(_server.Outbox, "email_*").Single
    End Function

    <Fact>
    Public Sub Agent_MailsThePdf_SendsTheOrder_AndMarksItSent()
        Utente("A", "agente1", "segreta1")
        Impostazioni.nome = "Mario Rossi"
        Assert.True(OrdineService.InviaOrdine(_id))
        Dim message = File.ReadAllText(Path.Combine(Email, "messaggio.txt"))
        Assert.Contains("To: ordini@bridevik.example", message)
        ' Commas become dots, so the total reads the same whatever decimal separator the culture
        ' uses.
        Assert.Contains("Totale 2.80", message.Replace(",", "."))
        Assert.Equal({"Ferramenta Bianchi_A-17.pdf", "messaggio.txt"}, Directory.GetFiles(Email).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
        Dim ordine = XElement.Load(Directory.GetFiles(_server.Outbox, "ordine_*.xml").Single)
        Assert.Equal({"VITE10", "TASS08"}, ordine.Elements("Riga").Select(Function(r) r.Element("COD_ART").Value))
        ' Each line's reference is built in brackets from S, the user's name and the order id.
        Assert.Equal("[S-Mario Rossi-" & _id & "]", ordine.Elements("Riga").First.Element("RIFERIMENTO").Value)
        Assert.True(OrdineService.GetOrdine(_id).Inviato)
    End Sub

    <Fact>
    Public Sub DistributorToItsAgent_MailsPdfAndXls_WithoutTheWebService()
        Utente("D", "C1001-1", "segreta2")
        ' The setting applies to this test only and is reset in Finally, so a failing send cannot
        ' leak it into other tests.
        Impostazioni.InviaOrdineAdAgente = True
        Impostazioni.emailAgente = "agente@rossi.it"
        Try
            Assert.True(OrdineService.InviaOrdine(_id))
        Finally
            Impostazioni.InviaOrdineAdAgente = False
        End Try
        Assert.Contains("To: agente@rossi.it", File.ReadAllText(Path.Combine(Email, "messaggio.txt")))
        Dim xls = Path.Combine(Email, "Ferramenta Bianchi_A-17.xls")
        ' The attached sheet must start with a fixed four-byte signature, and no order XML is
        ' written because the web service is not called.
        Assert.Equal({&HD0, &HCF, &H11, &HE0}, File.ReadAllBytes(xls).Take(4).Select(Function(b) CInt(b)))
        Assert.True(File.Exists(Path.Combine(Email, "Ferramenta Bianchi_A-17.pdf")))
        Assert.Empty(Directory.GetFiles(_server.Outbox, "ordine_*.xml"))
        Assert.True(OrdineService.GetOrdine(_id).Inviato)
    End Sub

    <Fact>
    Public Sub AWrongPassword_SendsNothing_AndLeavesTheOrderUnsent()
        Utente("A", "agente1", "sbagliata")
        Using answer As New DialogAnswer("OK")
            Assert.False(OrdineService.InviaOrdine(_id))
            Assert.Contains("Autenticazione fallita", answer.Texts.Single)
        End Using
        ' A refused login leaves the outbox empty: neither a mail nor an order goes out.
        Assert.Empty(Directory.GetFileSystemEntries(_server.Outbox))
        Assert.False(OrdineService.GetOrdine(_id).Inviato)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _db.Dispose()
    End Sub
End Class
