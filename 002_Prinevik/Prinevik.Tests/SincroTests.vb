Public Class SincroTests
    Implements IClassFixture(Of ServerFixture), IDisposable

    Private ReadOnly _db As New TestDatabase

    Public Sub New(server As ServerFixture)
        server.Point()
        _db.Query("INSERT INTO CLIENTI (COD_CF, RAG_SOC_CF) VALUES ('-1', 'La mia ditta')")
    End Sub

    Private Sub Sincronizza()
        Using form As New sincroForm
            form.Show()
            ' Attendi pumps the message loop so the background work can reach the form, and it
            ' fails after 30 seconds.
            Attendi(Function() Not form.bwSincro.IsBusy AndAlso form.btnAggiorna.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Agent_DownloadsCustomersArticlesPromotionsAndDestinations_KeepingTheCompany()
        Utente("A", "agente1", "segreta1")
        Impostazioni.LastUpdated = #1/1/2000#
        Sincronizza()
        Assert.Equal({"-1", "01001", "01002"}, _db.Query("SELECT COD_CF FROM CLIENTI ORDER BY COD_CF").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        Assert.Equal(3, _db.Query("SELECT * FROM LISTINO").Rows.Count)
        ' 10L matters here: the cell comes back as an Object, and a boxed Long equals only a boxed
        ' Long.
        Assert.Equal(10L, _db.Query("SELECT QTAMIN FROM LISTINO WHERE CDART='VITE10'").Rows(0)(0))
        Assert.Equal(2, _db.Query("SELECT * FROM PROMO").Rows.Count)
        Assert.Equal(2, _db.Query("SELECT * FROM DESTINAZIONI").Rows.Count)
        Assert.Equal(Today, Impostazioni.LastUpdated.Date)
    End Sub

    <Fact>
    Public Sub Distributor_GetsOnlyItsOwnDestinations()
        Utente("D", "C1001-1", "segreta2")
        Sincronizza()
        Assert.Equal({"01001"}, _db.Query("SELECT COD_CF FROM DESTINAZIONI").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Sub

    <Fact>
    Public Sub AWrongPassword_IsShown_AndTheLocalDataStayAsTheyWere()
        Utente("A", "agente1", "sbagliata")
        Impostazioni.LastUpdated = #1/1/2000#
        Using answer As New DialogAnswer("OK")
            Sincronizza()
            Assert.Contains("Utente o password non validi.", answer.Texts.Single)
        End Using
        Assert.Single(_db.Query("SELECT * FROM CLIENTI").Rows)
        Assert.Equal(#1/1/2000#, Impostazioni.LastUpdated)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _db.Dispose()
    End Sub
End Class
