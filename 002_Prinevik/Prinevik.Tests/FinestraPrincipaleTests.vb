''' <summary>The main window's own items (Home, Help, About) and the update question it asks when it opens.</summary>
Public Class FinestraPrincipaleTests
    Implements IClassFixture(Of ServerFixture), IDisposable

    Private ReadOnly _db As New TestDatabase

    Public Sub New(server As ServerFixture)
        ' Points the program at the shared server fixture, sets an agent login and turns automatic
        ' update off, so the window opens without asking.
        server.Point()
        Utente("A", "agente1", "segreta1")
        Impostazioni.AutoUpdate = False
    End Sub

    ''' <summary>The main window opened, with the last sync long ago.</summary>
    Private Shared Function Apri() As MainForm20
        ' A last sync far in the past makes the update question due whenever AutoUpdate is on.
        Impostazioni.LastUpdated = #1/1/2000#
        Dim form As New MainForm20
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub Home_ShowsTheLocalPageInItsTab_HelpShowsItsError()
        Using form = Apri()
            ' The window opens with one child page; closing it lets Home's page be checked as the
            ' only child afterwards.
            form.MdiChildren.Single.Close()
            form.bbiHome.PerformClick()
            Assert.IsType(Of HomePage)(form.MdiChildren.Single)
            ' Mono's WebBrowser has no engine and keeps no address: the page it is given must be beside the program
            Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(GetType(HomePage).Assembly.Location), "html", "home.htm")))
            Using answer As New DialogAnswer("OK")
                form.bbiHelp.PerformClick()
                ' Help shows one message, answered with OK, and the main window must still be
                ' visible afterwards.
                Assert.Single(answer.Texts)
            End Using
            Assert.True(form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub About_ShowsTheProductVersionCopyrightAndDescription()
        ' The About box's button text carries an ampersand for its access key, so the click text
        ' must include it.
        Using form = Apri(), answer As New DialogAnswer("&OK")
            form.bbiAbout.PerformClick()
            ' The dialog's labels are read in order and joined by line feeds, hence the split.
            Assert.Equal({"Prinevik", "Versione 2.5.6.0", "Copyright © Bridevik 2026", "Bridevik", "Ordini online per agenti e distributori Bridevik."},
                         answer.Texts.Single.Split(ChrW(10)))
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticUpdate_YesOpensSincronizza_NoLeavesTheMainWindow_OffAsksNothing()
        Impostazioni.AutoUpdate = True
        ' With AutoUpdate on, opening the window asks once; No leaves Home as the only child.
        Using answer As New DialogAnswer("No"), form = Apri()
            Assert.Equal({"Vuoi aggiornare adesso i dati ?"}, answer.Texts)
            Assert.IsType(Of HomePage)(form.MdiChildren.Single)
        End Using
        ' Sì opens sincroForm, and the test waits for its Aggiorna button to be enabled, by which
        ' time the last update must be stamped today.
        Using answer As New DialogAnswer("Sì"), form = Apri()
            Dim sincro = form.MdiChildren.OfType(Of sincroForm).Single
            Attendi(Function() sincro.btnAggiorna.Enabled)
            Assert.Equal(Today, Impostazioni.LastUpdated.Date)
        End Using
        Impostazioni.AutoUpdate = False
        Using answer As New DialogAnswer("No"), form = Apri()
            Assert.Empty(answer.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticUpdate_TurnedOnWhileAnOrderIsOpen_DoesNotOpenSincronizza()
        Using form = Apri()
            form.bbiNuovoOrdine.PerformClick()
            Dim ordine = form.MdiChildren.OfType(Of ordineForm).Single
            ' Waits for the order's background loads to enable its lookups before the setting is
            ' changed.
            Attendi(Function() ordine.lkpListino.Enabled AndAlso ordine.lkpPromo.Enabled AndAlso ordine.SearchLookUpEditCliente.Enabled)
            Impostazioni.AutoUpdate = True
            ' the change event, to this window's handler alone: the windows of earlier tests are still subscribed
            Dim handlers = DirectCast(GetType(EventService).GetField("AutoUpdateChangedEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), [Delegate])
            Using answer As New DialogAnswer("Sì", "OK")
                handlers.GetInvocationList.Single(Function(h) h.Target Is form).DynamicInvoke()
                ' With an order open, Sì is followed by a refusal asking to close the order and
                ' customer tabs first, which OK dismisses.
                Assert.Equal({"Vuoi aggiornare adesso i dati ?", "Prima di aggiornare devi chiudere tutte le schede ordini e clienti."}, answer.Texts)
            End Using
            Assert.Empty(form.MdiChildren.OfType(Of sincroForm))
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Resets the shared setting so that later tests open the window without the question.
        Impostazioni.AutoUpdate = False
        _db.Dispose()
    End Sub
End Class
