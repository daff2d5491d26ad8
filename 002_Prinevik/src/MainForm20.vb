' The main MDI window of the application: it opens each working form (home, customers, new order,
' order list, sync) as a child inside itself from the ribbon, and shows the version and
' last-update date in the status bar. On load it shows the home page and applies the auto-update
' setting, reapplying it whenever EventService raises AutoUpdateChanged. It also starts a one-shot
' timer that runs a background worker, which asks a web service for the current version. If the
' reply differs from the running version, an alert and a ribbon button appear, and both start the
' installer download.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Utils.Taskbar
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraTabbedMdi
Imports WindowsTaskDialog


Public Class MainForm20

    ''' <summary>
    ''' These are image indexes assigned to bsiAutoUpdates.ImageIndex, so they must match the order
    ''' of that item's image list.
    ''' </summary>
    Private Enum UpdateIcon
        Enabled = 5
        Disabled = 6
    End Enum

    Private Sub MainForm20_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try


            Me.Cursor = Cursors.WaitCursor
            ' The design-time caption acts as a composite format string: arguments 0 to 3 are
            ' major, minor, build and revision, and argument 4 is the product version. Formatting
            ' replaces the placeholders, so this can only be done once.
            bsiVersione.Caption = String.Format(bsiVersione.Caption, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision, Application.ProductVersion)
            bsiUpdated.Caption = String.Format("Aggiornato al {0}", My.Settings.LastUpdated.ToShortDateString)
            ' Setting MdiParent before Show makes the form open inside this window instead of as a
            ' separate top-level window.
            HomePage.MdiParent = Me
            HomePage.Show()
            HomePage.BringToFront()

            ' Runs once now, and the handler below runs it again after each setting change, so the
            ' prompt to sync can reappear.
            AutomaticUpdates()
            AddHandler EventService.AutoUpdateChanged, AddressOf AutomaticUpdates

            ' Verifichiamo se ci sono aggiornamenti disponibili
            timerUpdate.Interval = 5000
            timerUpdate.Start()

            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            TaskDialogHelper.ShowErrorMessage(ex, Me)
        End Try
    End Sub


    Private Sub RibbonControl_Merge(sender As Object, e As DevExpress.XtraBars.Ribbon.RibbonMergeEventArgs) Handles RibbonControl.Merge
        ' Whenever a child merges its ribbon, its first page is selected so the child's commands
        ' are on screen.
        Ribbon.SelectedPage = Ribbon.MergedPages(0)
    End Sub

    Private Sub bbiClientiElenco_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiClientiElenco.ItemClick
        Me.Cursor = Cursors.WaitCursor
        clientiForm.MdiParent = Me
        clientiForm.Show()
        clientiForm.BringToFront()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub bbiNuovoOrdine_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiNuovoOrdine.ItemClick
        Me.Cursor = Cursors.WaitCursor
        ordineForm.MdiParent = Me
        ordineForm.Show()
        ordineForm.BringToFront()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub bbiOrdiniElenco_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiOrdiniElenco.ItemClick
        Me.Cursor = Cursors.WaitCursor
        ordiniForm.MdiParent = Me
        ordiniForm.Show()
        ordiniForm.BringToFront()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub bbiSincronizza_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSincronizza.ItemClick
        ' Sync is refused if any order or customer form is still visible. For example, with only
        ' the order list open, the message appears and no sync form is shown.
        If ordineForm.Visible OrElse ordiniForm.Visible OrElse clientiForm.Visible Then
            TaskDialogHelper.ShowInfoMessage("Prima di aggiornare devi chiudere tutte le schede ordini e clienti.", Me)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        sincroForm.MdiParent = Me
        sincroForm.Show()
        sincroForm.BringToFront()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub bbiEsci_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiEsci.ItemClick
        Application.Exit()
    End Sub

    Private Sub bbiHelp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiHelp.ItemClick
        Try
            Process.Start("http://ordini.example/Help/home.htm")
        Catch ex As Exception
            TaskDialogHelper.ShowErrorMessage(ex, Me)
        End Try
    End Sub

    Private Sub bbiImpostazioni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiImpostazioni.ItemClick
        Me.Cursor = Cursors.WaitCursor
        ' Using disposes the dialog once its modal loop ends, so each click builds a fresh
        ' settings dialog.
        Using dlg As New ImpostazioniDialog()
            dlg.ShowDialog()
        End Using
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub bbiHome_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiHome.ItemClick
        Me.Cursor = Cursors.WaitCursor
        HomePage.MdiParent = Me
        HomePage.Show()
        HomePage.BringToFront()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub bbiAbout_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiAbout.ItemClick
        Me.Cursor = Cursors.WaitCursor
        AboutBoxDialog.ShowDialog()
        AboutBoxDialog.BringToFront()
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Public so the caption can be refreshed after LastUpdated changes. It uses the same format as
    ''' the load handler.
    ''' </summary>
    Public Sub UpdateStatusBar()
        bsiUpdated.Caption = String.Format("Aggiornato al {0}", My.Settings.LastUpdated.ToShortDateString)
    End Sub

    Private Sub AutomaticUpdates()
        If My.Settings.AutoUpdate = False Then
            bsiAutoUpdates.Caption = "Aggiornamenti automatici disabilitati"
            bsiAutoUpdates.ImageIndex = UpdateIcon.Disabled
        End If

        If My.Settings.AutoUpdate Then
            bsiAutoUpdates.Caption = "Aggiornamenti automatici abilitati"
            bsiAutoUpdates.ImageIndex = UpdateIcon.Enabled
            ' Only the dates are compared, so a sync done earlier today suppresses the prompt. A
            ' last update dated yesterday triggers it.
            If My.Settings.LastUpdated.Date < Now.Date Then
                If TaskDialogHelper.ShowQuestionMessage("Vuoi aggiornare adesso i dati ?", Me) = TaskDialogCommonButtons.Yes Then
                    ' As Sincronizza, which refuses while an order or customer form is open.
                    bbiSincronizza.PerformClick()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The installer address is opened by the system's default handler. Any failure to start it is
    ''' reported in an error dialog.
    ''' </summary>
    Private Sub ScaricaAggiornamentoPRINEVIK()
        Try
            Process.Start("http://ordini.example/PrinevikSetup.msi")
        Catch ex As Exception
            TaskDialogHelper.ShowErrorMessage(ex, Me)
        End Try
    End Sub

    Private Sub alertAggiornamento_AlertClick(sender As Object, e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles alertAggiornamento.AlertClick
        ScaricaAggiornamentoPRINEVIK()
    End Sub

    Private Sub timerUpdate_Tick(sender As Object, e As EventArgs) Handles timerUpdate.Tick
        Try
            ' Stopping on the first tick makes the version check run once per Start.
            timerUpdate.Stop()
            ' Calling RunWorkerAsync on a busy worker throws, so a check still in progress is left
            ' to finish.
            If Not bwVersione.IsBusy Then
                bwVersione.RunWorkerAsync()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bwVersione_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwVersione.DoWork
        ' This runs on a worker thread. An exception here reaches RunWorkerCompleted as e.Error
        ' instead of being raised.
        e.Result = LeggiVersioneDaWebService()
    End Sub

    ''' <summary>
    ''' Builds the agent code sent with the running version. For type "A" the user name is sent
    ''' unchanged. For other types, a name longer than two characters has every "c" or "C" replaced
    ''' by "0" (so "c123" becomes "0123"), and a shorter name sends an empty string. Any exception
    ''' while reading the settings, such as a null user name, sends "?".
    ''' </summary>
    Private Function LeggiVersioneDaWebService() As String
        Dim codiceAgente As String = String.Empty

        Try
            If My.Settings.TipoUtente = "A" Then
                codiceAgente = My.Settings.utente
            Else
                If My.Settings.utente.Length > 2 Then
                    codiceAgente = System.Text.RegularExpressions.Regex.Replace(My.Settings.utente, "c", "0", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                Else
                    codiceAgente = ""
                End If
            End If
        Catch ex As Exception
            codiceAgente = "?"
        End Try

        Return PrinevikServiceFactory.CreaPrinevikService().Versione_v3(codiceAgente, My.Application.Info.Version.ToString())
    End Function

    Private Sub bwVersione_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwVersione.RunWorkerCompleted
        If (e.Error Is Nothing) Then
            If Not String.IsNullOrEmpty(e.Result) AndAlso My.Application.Info.Version.ToString <> e.Result Then
                ' The alert closes by itself after 7000 ms.
                alertAggiornamento.AutoFormDelay = 7000
                alertAggiornamento.ControlBoxPosition = DevExpress.XtraBars.Alerter.AlertFormControlBoxPosition.Top
                alertAggiornamento.FormDisplaySpeed = DevExpress.XtraBars.Alerter.AlertFormDisplaySpeed.Moderate
                alertAggiornamento.FormLocation = DevExpress.XtraBars.Alerter.AlertFormLocation.BottomRight
                alertAggiornamento.FormShowingEffect = DevExpress.XtraBars.Alerter.AlertFormShowingEffect.FadeIn
                alertAggiornamento.Show(Me, "Aggiornamento", "E' disponibile una nuova versione di Prinevik (" & e.Result & ")." & vbCrLf & "Clicca qui per scaricare l'aggiornamento.", "", ic32.Images("update"))
                Media.SystemSounds.Asterisk.Play()
                ' The ribbon button stays visible after the alert fades, so the download remains
                ' reachable.
                bbiUpdate.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If
        End If
    End Sub

    Private Sub bbiUpdate_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiUpdate.ItemClick
        ScaricaAggiornamentoPRINEVIK()
    End Sub
End Class
