Imports System.Data.OleDb

''' <summary>
''' Scarica dal servizio clienti, listino, promozioni e destinazioni e li scrive nel database locale.
''' Tutto viene scaricato prima di scrivere, così un login rifiutato o un errore del servizio lasciano
''' i dati locali come erano.
''' </summary>
Public Class sincroForm

    ''' <summary>
    ''' Login strategies are checked in this order, and DoWork takes the first whose IsMatch accepts
    ''' My.Settings.TipoUtente, so when both would match, LoginAgenteStrategy wins.
    ''' </summary>
    Private ReadOnly _strategies As New List(Of ILoginStrategy) From {
        New LoginAgenteStrategy(),
        New LoginDistributoreStrategy()}

    Private Sub sincroForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Aggiorna()
    End Sub

    Private Sub btnAggiorna_Click(sender As Object, e As EventArgs) Handles btnAggiorna.Click
        Aggiorna()
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Private Sub Aggiorna()
        ' Load and the button both start a run, and RunWorkerAsync throws
        ' InvalidOperationException while the worker is busy, so a second request is dropped
        ' instead.
        If bwSincro.IsBusy Then Exit Sub
        txtEsito.Text = String.Empty
        pbAvanzamento.Value = 0
        ' The button and the cursor are restored only in bwSincro_RunWorkerCompleted, which runs
        ' on success, on a rejected login and on an exception alike.
        btnAggiorna.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        bwSincro.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs off the UI thread: each step's outcome goes to the form through ReportProgress.
    ''' </summary>
    Private Sub bwSincro_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwSincro.DoWork
        Dim strategy As ILoginStrategy = _strategies.FirstOrDefault(Function(x) x.IsMatch(My.Settings.TipoUtente))
        ' An exception thrown in DoWork is not shown here: the BackgroundWorker passes it to
        ' RunWorkerCompleted as e.Error.
        If strategy Is Nothing Then Throw New NotImplementedException("Login strategy")

        Dim login = strategy.Login(My.Settings.utente, My.Settings.password)
        If Not login.Retval Then
            ' A non-Nothing e.Result is how RunWorkerCompleted tells a rejected login apart from
            ' success, so the success path must leave Result unset.
            e.Result = login.Msg
            Exit Sub
        End If
        ' The progress values 1 to 6 go straight into pbAvanzamento.Value, so the bar's range must
        ' include them, and bwSincro must have WorkerReportsProgress set or ReportProgress throws.
        bwSincro.ReportProgress(1, "Accesso eseguito: " & login.Msg)

        Dim service As PrinevikService.PrinevikServiceSoapClient = PrinevikServiceFactory.CreaPrinevikService()
        Dim clienti As DataTable = service.ListaClientiV2(My.Settings.utente, My.Settings.password)
        bwSincro.ReportProgress(2, String.Format("Clienti scaricati: {0}", clienti.Rows.Count))
        Dim articoli As DataTable = service.ListaArticoliV2()
        bwSincro.ReportProgress(3, String.Format("Articoli scaricati: {0}", articoli.Rows.Count))
        Dim promo As DataTable = service.ListaPromo()
        bwSincro.ReportProgress(4, String.Format("Promozioni scaricate: {0}", promo.Rows.Count))
        Dim destinazioni As DataTable
        ' Only the type "A" reads destinations by user; any other type reads them by the customer
        ' code that ClienteService.CodiceClienteWrapper returns for the user.
        If My.Settings.TipoUtente = "A" Then
            destinazioni = service.ListaDestinazioniAgente(My.Settings.utente)
        Else
            destinazioni = service.ListaDestinazioniCliente(ClienteService.CodiceClienteWrapper(My.Settings.utente))
        End If
        bwSincro.ReportProgress(5, String.Format("Destinazioni scaricate: {0}", destinazioni.Rows.Count))

        ' Every download has finished before the connection opens. No transaction covers the
        ' statements below, so an error while writing stops with earlier tables already replaced
        ' and the current one partly filled.
        Using conn As New OleDbConnection(My.Settings.prinevikConnectionString)
            conn.Open()
            ' The company record -1 is the user's own data and is kept.
            Dim cmd As New OleDbCommand("DELETE FROM CLIENTI WHERE COD_CF<>?", conn)
            cmd.Parameters.AddWithValue("COD_CF", "-1")
            cmd.ExecuteNonQuery()
            Scrivi(conn, "CLIENTI", clienti)
            Dim cmdListino As New OleDbCommand("DELETE * FROM LISTINO", conn)
            cmdListino.ExecuteNonQuery()
            Scrivi(conn, "LISTINO", articoli)
            Dim cmdPromo As New OleDbCommand("DELETE * FROM PROMO", conn)
            cmdPromo.ExecuteNonQuery()
            Scrivi(conn, "PROMO", promo)
            Dim cmdDestinazioni As New OleDbCommand("DELETE * FROM DESTINAZIONI", conn)
            cmdDestinazioni.ExecuteNonQuery()
            Scrivi(conn, "DESTINAZIONI", destinazioni)
        End Using
        bwSincro.ReportProgress(6, "Dati salvati nel database locale.")
    End Sub

    ''' <summary>
    ''' Inserts the downloaded rows into the local table, filling the columns the two have in common.
    ''' </summary>
    Private Shared Sub Scrivi(ByVal conn As OleDbConnection, ByVal tabella As String, ByVal dati As DataTable)
        Dim locale As New DataTable
        ' WHERE 1=0 returns no rows but still gives the table's columns, so Fill leaves locale
        ' empty with the local schema.
        Dim cmdColonne As New OleDbCommand("SELECT * FROM " & tabella & " WHERE 1=0", conn)
        Dim daColonne As New OleDbDataAdapter(cmdColonne)
        daColonne.Fill(locale)
        ' Only downloaded columns that also exist locally are written. For example, remote COD,
        ' DESCR, X against local COD, DESCR, PREZZO gives COD, DESCR, and PREZZO is left to the
        ' table's default.
        Dim colonne = dati.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).Where(Function(c) locale.Columns.Contains(c)).ToList

        ' Table and column names are joined into the SQL unquoted, and the ? marks follow
        ' colonne's order. With no common column the statement is invalid, but it only runs when
        ' dati has rows.
        Dim cmd As New OleDbCommand(String.Format("INSERT INTO {0} ({1}) VALUES ({2})", tabella, String.Join(",", colonne), String.Join(",", colonne.Select(Function(c) "?"))), conn)
        For Each riga As DataRow In dati.Rows
            ' Parameters are rebuilt for each row in colonne order, because the provider matches
            ' them to the ? marks by position.
            cmd.Parameters.Clear()
            For Each colonna In colonne
                cmd.Parameters.AddWithValue(colonna, riga(colonna))
            Next
            cmd.ExecuteNonQuery()
        Next
    End Sub

    Private Sub bwSincro_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bwSincro.ProgressChanged
        pbAvanzamento.Value = e.ProgressPercentage
        txtEsito.Text &= CStr(e.UserState) & vbCrLf
    End Sub

    Private Sub bwSincro_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwSincro.RunWorkerCompleted
        Me.Cursor = Cursors.Arrow
        btnAggiorna.Enabled = True
        ' An exception comes first, then a rejected login; only a run with neither counts as
        ' success.
        If e.Error IsNot Nothing Then
            txtEsito.Text &= "Aggiornamento non riuscito: " & e.Error.Message & vbCrLf
            TaskDialogHelper.ShowErrorMessage(e.Error, Me)
        ElseIf e.Result IsNot Nothing Then
            txtEsito.Text &= "Autenticazione fallita: " & CStr(e.Result) & vbCrLf
            TaskDialogHelper.ShowWarningMessage("Autenticazione fallita:" & vbNewLine & CStr(e.Result), Me)
        Else
            ' LastUpdated is saved only after a complete run.
            My.Settings.LastUpdated = Now
            My.Settings.Save()
            ' The form may be hosted by either main form type; the matching one refreshes its
            ' status bar.
            If TypeOf MdiParent Is MainForm20 Then DirectCast(MdiParent, MainForm20).UpdateStatusBar()
            If TypeOf MdiParent Is MainForm Then DirectCast(MdiParent, MainForm).UpdateStatusBar()
            txtEsito.Text &= "Aggiornamento completato." & vbCrLf
        End If
    End Sub
End Class
