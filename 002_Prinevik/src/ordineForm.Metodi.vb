' Code-behind for the order entry form: it validates an order, writes it to the database, and
' keeps the customer, destination, carrier and price-list controls in step with each other.
' Choosing a customer fills the header fields and starts bwDestinazioni. That load can run only
' once at a time, so the _ricaricaDestinazioni flag queues a reload when another customer is
' chosen meanwhile. The loaded destination list drives caricaDatiDestinazione, which sets the
' carrier and shipping-terms labels and the goods-destination boxes. Salva later reads those
' labels and boxes back into the ORDINI insert, so what the destination logic shows is what gets
' saved.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports PrilavelUtil2

Partial Public Class ordineForm
    Inherits TemplateForm20

#Region " Methods"

    ''' <summary>
    ''' Runs on the UI thread once the article load ends. On a failure it shows the error and leaves
    ''' the price-list lookup untouched.
    ''' </summary>
    Private Sub bwArticoli_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwArticoli.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            TaskDialogHelper.ShowErrorMessage(e.Error, Me)
            Exit Sub
        End If
        MostraListino(lkpListino, e.Result)
    End Sub
    
    ''' <summary>
    ''' Runs on a background worker thread, so it only fetches the promotions and hands them over
    ''' through e.Result. The completed handler binds them to the control on the UI thread.
    ''' </summary>
    Private Sub bwPromo_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwPromo.DoWork
        e.Result = OrdineService.GetPromo()
    End Sub

    Private Sub bwPromo_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwPromo.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            TaskDialogHelper.ShowErrorMessage(e.Error, Me)
            Exit Sub
        End If
        MostraPromo(lkpPromo, e.Result)
    End Sub

  
    ''' <summary>
    ''' Passes the article-entry controls to PulisciArticolo so the entry area is reset in one call.
    ''' </summary>
    Private Sub Pulisci()
        PulisciArticolo(lblDescrizione, lblGiacenza, lblPromo, txtUM, txtPrezzo, txtSconto1, txtSconto2, txtScExtra)
    End Sub

    ''' <summary>
    ''' Returns True only when the header, its rows and any e-mail update have all been written.
    ''' Every check failure or exception returns False and leaves _changed unchanged.
    ''' </summary>
    Private Function Salva() As Boolean
        Try
            ' Commits any cell still being edited in the grid, so righe holds the typed values
            ' before the checks below read it.
            GridView1.CloseEditor()
            ' If the current row fails validation, Exit Try jumps past the Return statements to
            ' the end of the function, which then returns the Boolean default False without
            ' saving.
            If Not GridView1.UpdateCurrentRow() Then Exit Try

            ' Pushes any typed but uncommitted date text into EditValue, because Controlli and the
            ' parameters below read EditValue.
            dtpData.DoValidate()
            dtpConsegna.DoValidate()

            ' The three checks run in order and the first failure stops the save. Header fields
            ' come first, then whether there are any rows, then the quantity of each row.
            If Not Controlli() Then
                Return False
            End If


            If Not ControllaRighe() Then
                Return False
            End If

            If Not ControllaQuantita() Then
                Return False
            End If


            Dim connectionString As String = My.Settings.prinevikConnectionString

            Dim queryOrdine As New System.Text.StringBuilder
            Dim idOrdine As Integer

            ' Controlli has already rejected an empty customer, so EditValue is not Nothing here.
            Dim codeCliente As String = SearchLookUpEditCliente.EditValue.ToString
            Dim cliente As ClienteInfo = ClienteService.GetCliente(codeCliente)

            ' Bounds 0 to 29 give thirty parameters. OleDb binds ? placeholders by position, not
            ' by name, so this order must stay identical to the column list built below.
            Dim parameters(29) As System.Data.OleDb.OleDbParameter
            If (My.Settings.TipoUtente = "D") Then
                ' For TipoUtente "D" the customer code comes from the user setting, with every c
                ' or C replaced by 0. For example, "C1c2" becomes "0102". A setting of two
                ' characters or fewer gives the number 0 instead. The customer selected in the
                ' lookup is used for every other user type.
                parameters(0) = New OleDb.OleDbParameter("COD_CF", If(My.Settings.utente.Length > 2, System.Text.RegularExpressions.Regex.Replace(My.Settings.utente, "c", "0", System.Text.RegularExpressions.RegexOptions.IgnoreCase), CObj(0)))
            Else
                parameters(0) = New OleDb.OleDbParameter("COD_CF", codeCliente)
            End If
            parameters(1) = New OleDb.OleDbParameter("RAG_SOC_CF", cliente.RAG_SOC_CF)
            parameters(2) = New OleDb.OleDbParameter("RAG_SOC_CF_INT", cliente.RAG_SOC_CF_INT)
            parameters(3) = New OleDb.OleDbParameter("INDI_CF", txtIndirizzo.Text)
            parameters(4) = New OleDb.OleDbParameter("CAP_CF", txtCAP.Text)
            parameters(5) = New OleDb.OleDbParameter("COMUNE_CF", txtCitta.Text)
            parameters(6) = New OleDb.OleDbParameter("PROVINCIA_CF", txtProv.Text)
            parameters(7) = New OleDb.OleDbParameter("TEL_CF", cliente.TEL_CF)
            parameters(8) = New OleDb.OleDbParameter("FAX_CF", cliente.FAX_CF)
            parameters(9) = New OleDb.OleDbParameter("E_MAIL_CF", cliente.E_MAIL_CF)
            parameters(10) = New OleDb.OleDbParameter("P_IVA_CF", cliente.P_IVA_CF)
            parameters(11) = New OleDb.OleDbParameter("NUMERO", txtNumero.Text)
            parameters(12) = New OleDb.OleDbParameter("CONSEGNA", dtpConsegna.EditValue)
            parameters(13) = New OleDb.OleDbParameter("NOTEORDINE", txtNote.Text)
            ' A newly saved order is always stored with INVIATO set to False.
            parameters(14) = New OleDb.OleDbParameter("INVIATO", False)
            parameters(15) = New OleDb.OleDbParameter("DES_PAGA", cliente.DES_PAGA)
            ' The carrier and shipping-terms values come from the labels, not the customer record,
            ' so a new destination saves the values that caricaDatiDestinazione put there.
            parameters(16) = New OleDb.OleDbParameter("DES_TIPO_PORTO", lblDesTipoPorto.Text)
            parameters(17) = New OleDb.OleDbParameter("DES_TIPO_TRAS", cliente.DES_TIPO_TRAS)
            parameters(18) = New OleDb.OleDbParameter("RAGSOC_VETT", lblVettore.Text)
            parameters(19) = New OleDb.OleDbParameter("EMAILCC", txtEmailCC.Text)
            parameters(20) = New OleDb.OleDbParameter("DATAORDINE", dtpData.EditValue)
            ' Controlli has already ensured a destination is selected, so ToString is not called
            ' on Nothing.
            parameters(21) = New OleDb.OleDbParameter("NUMDEST", lkpDestinazioni.EditValue.ToString)
            parameters(22) = New OleDb.OleDbParameter("DES_DEST_MERCE", txtDescDestMerce.Text)
            parameters(23) = New OleDb.OleDbParameter("INDI_DEST_MERCE", txtIndirizzoMerce.Text)
            parameters(24) = New OleDb.OleDbParameter("CAP_DEST_MERCE", txtCAPMerce.Text)
            parameters(25) = New OleDb.OleDbParameter("COMUNE_DEST_MERCE", txtCittaMerce.Text)
            parameters(26) = New OleDb.OleDbParameter("PROVINCIA_DEST_MERCE", txtProvinciaMerce.Text)
            parameters(27) = New OleDb.OleDbParameter("RIFERIMENTO_DEST_MERCE", txtRiferimentoDestMerce.Text)
            parameters(28) = New OleDb.OleDbParameter("FLAG_IN_NOTA", cliente.FLAG_IN_NOTA)
            parameters(29) = New OleDb.OleDbParameter("NOTE_CONSEGNA", cliente.NOTE_CONSEGNA)

            Using conn As New OleDb.OleDbConnection(connectionString)
                With (queryOrdine)
                    .Append("INSERT INTO ORDINI (")
                    .Append("COD_CF,")
                    .Append("RAG_SOC_CF,")
                    .Append("RAG_SOC_CF_INT,")
                    .Append("INDI_CF,")
                    .Append("CAP_CF,")
                    .Append("COMUNE_CF,")
                    .Append("PROVINCIA_CF,")
                    .Append("TEL_CF,")
                    .Append("FAX_CF,")
                    .Append("E_MAIL_CF,")
                    .Append("P_IVA_CF,")
                    .Append("NUMERO,")
                    .Append("CONSEGNA,")
                    .Append("NOTEORDINE,")
                    .Append("INVIATO,")
                    .Append("DES_PAGA,")
                    .Append("DES_TIPO_PORTO,")
                    .Append("DES_TIPO_TRAS,")
                    .Append("RAGSOC_VETT,")
                    .Append("EMAILCC,")
                    .Append("DATAORDINE,")
                    .Append("NUMDEST,")
                    .Append("DES_DEST_MERCE,")
                    .Append("INDI_DEST_MERCE,")
                    .Append("CAP_DEST_MERCE,")
                    .Append("COMUNE_DEST_MERCE,")
                    .Append("PROVINCIA_DEST_MERCE,")
                    .Append("RIFERIMENTO_DEST_MERCE,")
                    .Append("FLAG_IN_NOTA,")
                    .Append("NOTE_CONSEGNA")
                    .Append(") VALUES (")
                    .Append("?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)")
                End With


                ' This command and the two that follow share one open connection, which SELECT
                ' @@IDENTITY needs to return the key generated by this insert.
                Dim cmd As New OleDb.OleDbCommand(queryOrdine.ToString, conn)

                cmd.Parameters.AddRange(parameters)

                conn.Open()

                cmd.ExecuteNonQuery()

                ' Must run straight after the insert. Its value is the foreign key passed to
                ' ScriviRighe for every row and to ProponiInvioEStampa.
                idOrdine = CType(New OleDb.OleDbCommand("SELECT @@IDENTITY", conn).ExecuteScalar(), Integer)

                ' Row writing reuses the same open connection and the new order id.
                ScriviRighe(conn, idOrdine, righe)
                'aggiorno
                If Not txtEmailCC.Text.Length = 0 Then
                    Dim queryUpdate As New System.Text.StringBuilder
                    queryUpdate.Append("UPDATE CLIENTI ")
                    queryUpdate.Append("SET EMAILCC=? ")
                    queryUpdate.Append("WHERE COD_CF=?")

                    Dim cmdEmailCC As New OleDb.OleDbCommand(queryUpdate.ToString, conn) With {
                        .CommandType = CommandType.Text
                    }

                    Dim paramEmailCC(1) As System.Data.OleDb.OleDbParameter

                    paramEmailCC(0) = New OleDb.OleDbParameter("EMAILCC", txtEmailCC.Text)
                    ' This uses the code from the customer record, not parameters(0), so for
                    ' TipoUtente "D" the e-mail is saved under the selected customer.
                    paramEmailCC(1) = New OleDb.OleDbParameter("COD_CF", cliente.COD_CF)

                    cmdEmailCC.Parameters.AddRange(paramEmailCC)

                    cmdEmailCC.ExecuteNonQuery()

                End If
                conn.Close()
            End Using

            ' Reached only after all database work has succeeded. It offers sending and printing
            ' for the order just created.
            ProponiInvioEStampa(Me, idOrdine)

            ' Marks the form as unmodified only after a complete save.
            _changed = False

            Return True

        Catch ex As Exception
            ' Any exception from validation or the database ends up here, shown as a procedure
            ' failure.
            MsgBoxManager.ShowMessage(MsgBoxManager.msgToShow.ProcFail, ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure. Each failure switches to the
    ''' customer tab, explains the problem and focuses the field to fix.
    ''' </summary>
    Private Function Controlli() As Boolean
        If dtpConsegna.EditValue Is Nothing Then
            TabbedControlGroup1.SelectedTabPage = lcgCliente
            TaskDialogHelper.ShowInfoMessage("Seleziona la data di consegna.", Me)
            dtpConsegna.ShowPopup()
            dtpConsegna.Focus()
            Return False
        ElseIf ((Not txtEmailCC.Text.Length = 0) AndAlso (Not System.Text.RegularExpressions.Regex.IsMatch(txtEmailCC.Text, "^([\w-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$", System.Text.RegularExpressions.RegexOptions.IgnoreCase))) Then
            TabbedControlGroup1.SelectedTabPage = lcgCliente
            TaskDialogHelper.ShowInfoMessage("L'indirizzo email non è corretto.", Me)
            txtEmailCC.Focus()
            Return False
        ElseIf String.IsNullOrEmpty(CStr(SearchLookUpEditCliente.EditValue)) Then
            TabbedControlGroup1.SelectedTabPage = lcgCliente
            TaskDialogHelper.ShowInfoMessage("Cliente non selezionato.", Me)
            SearchLookUpEditCliente.Focus()
            Return False        
        ElseIf String.IsNullOrEmpty(CStr(lkpDestinazioni.EditValue)) Then
            TabbedControlGroup1.SelectedTabPage = lcgCliente
            TaskDialogHelper.ShowInfoMessage("Destinazione non selezionata.", Me)
            lkpDestinazioni.Focus()
            Return False
        Else
            Return True
        End If
    End Function

    Private Function ControllaRighe() As Boolean
        ' An order with zero rows is refused before any database work.
        If righe.Count = 0 Then
            TaskDialogHelper.ShowInfoMessage("Righe articoli vuote.", Me)
            Return False
        Else
            Return True
        End If
    End Function

    Private Function ControllaQuantita() As Boolean
        ' Quantities below 1 block the save.
        For Each riga As RigaInfo In righe
            ' The loop stops at the first row below 1 and names its article code in the message.
            ' For example, a row with Qta 0 blocks the save, and rows after it are not checked.
            If riga.Qta < 1 Then
                MsgBoxManager.ShowMessage(String.Format("Non è possibile inserire quantità minori di 1. Controlla l'articolo {0}", riga.CdArt), MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Sets the form caption to the typed text and marks the value as handled, so the lookup's own
    ''' new-value processing is skipped.
    ''' </summary>
    Private Sub lkpListino_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Me.Text = CStr(e.DisplayValue)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Runs on a background thread, so it builds and returns a DataTable and touches no controls.
    ''' e.Argument is the customer code.
    ''' </summary>
    Private Sub bwDestinazioni_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwDestinazioni.DoWork
        Dim codCliente As String = CStr(e.Argument)

        Dim ds As New DataSet
        Dim connectionString As String = My.Settings.prinevikConnectionString
        Dim query As String

        Dim TableName As String = "[DESTINAZIONI]"
        ' Each description joins the destination's address fields into one display string.
        query = "SELECT NUMDEST, DESCRIZIONE  + ', ' + INDIRIZZO + ' (' + CAP + ') ' + COMUNE + ' (' + PROVINCIA + ')' AS DESCRIZIONE FROM DESTINAZIONI "

        ' Users of type "D" get no WHERE clause, so they see destinations of every customer. All
        ' other users see only the given customer's destinations, and a Nothing code is sent as an
        ' empty string.
        If Not (My.Settings.TipoUtente = "D") Then
            query += " WHERE COD_CF = ? "
        End If

        query += " ORDER BY NUMDEST"


        Dim da As New OleDb.OleDbDataAdapter(query, connectionString)
        If Not (My.Settings.TipoUtente = "D") Then
            da.SelectCommand.Parameters.AddWithValue("COD_CF", If(codCliente, String.Empty))
        End If
        da.Fill(ds, TableName)


        Dim dt As DataTable = ds.Tables(TableName)

        '' Inserisco la destinazione predefinita
        Dim predef As DataRow = dt.NewRow()

        predef("NUMDEST") = DestinazioneInfo.CODICE_DEST_PREDEFINITA_STRING
        predef("DESCRIZIONE") = DestinazioneInfo.DESC_DEST_PREDEFINITA

        ' The fixed entries are inserted after the fill, which puts them ahead of the database
        ' rows. The default destination sits at index 0 and the new-destination entry at index 1,
        ' followed by the query rows in NUMDEST order.
        dt.Rows.InsertAt(predef, 0)

        '' Inserisco la destinazione nuova
        Dim nuova As DataRow = dt.NewRow()

        nuova("NUMDEST") = DestinazioneInfo.CODICE_DEST_NUOVA_STRING
        nuova("DESCRIZIONE") = DestinazioneInfo.DESC_DEST_NUOVA

        dt.Rows.InsertAt(nuova, 1)

        e.Result = dt
    End Sub

    ''' <summary>
    ''' The reload check comes before the error check, so a result or error for a customer no longer
    ''' selected is thrown away unused.
    ''' </summary>
    Private Sub bwDestinazioni_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwDestinazioni.RunWorkerCompleted
        ' A customer chosen while this load ran gets its own list now.
        If _ricaricaDestinazioni Then
            _ricaricaDestinazioni = False
            bwDestinazioni.RunWorkerAsync(Convert.ToString(SearchLookUpEditCliente.EditValue))
            Exit Sub
        End If
        If e.Error IsNot Nothing Then
            TaskDialogHelper.ShowErrorMessage(e.Error, Me)
            Exit Sub
        End If
        lkpDestinazioni.Properties.DataSource = e.Result
        lkpDestinazioni.Properties.DisplayMember = "DESCRIZIONE"
        lkpDestinazioni.Properties.ValueMember = "NUMDEST"
        lkpDestinazioni.Enabled = True
        lkpDestinazioni.Properties.NullText = "[Seleziona una destinazione]"

        ' Selects the default destination by looking up the key behind its display text.
        lkpDestinazioni.EditValue = lkpDestinazioni.Properties.GetKeyValueByDisplayText(DestinazioneInfo.DESC_DEST_PREDEFINITA)

        Dim codCliente As String = Convert.ToString(SearchLookUpEditCliente.EditValue)
        ' Loads the default destination's data explicitly, so the boxes and labels are filled even
        ' if the selection above raises no change event.
        caricaDatiDestinazione(codCliente, DestinazioneInfo.CODICE_DEST_PREDEFINITA_STRING)
    End Sub

    ''' <summary>
    ''' Permette di visualizzare nella parte alta dell'interfaccia utente i dati
    ''' riguardanti il Vettore e il Tipo Porto.
    ''' </summary>
    ''' <param name="vettore">
    ''' Il vettore da visualizzare
    ''' </param>
    ''' <param name="tipoPorto">
    ''' Il tipo di porto da visualizzare.
    ''' </param>
    ''' <param name="seEvidenziareVettoreTipoPorto">
    ''' Viene passato il valore True per evidenziare i dati impostati, 
    ''' altrimenti False.
    ''' </param>
    Private Sub visualizzadatiVettorePorto(ByVal vettore As String, ByVal tipoPorto As String, ByVal seEvidenziareVettoreTipoPorto As Boolean)
        lblVettore.Text = vettore
        lblDesTipoPorto.Text = tipoPorto

        ' The tooltip appears only when highlighting and disappears after 2000 ms. The Else branch
        ' resets the colors so an earlier highlight does not carry over to another destination.
        If (seEvidenziareVettoreTipoPorto) Then
            lblVettore.BackColor = System.Drawing.Color.Green
            lblVettore.ForeColor = System.Drawing.Color.Yellow
            lblDesTipoPorto.BackColor = System.Drawing.Color.Green
            lblDesTipoPorto.ForeColor = System.Drawing.Color.Yellow
            ToolTip1.Show("L'ordine verrà spedito con nostro corriere convenzionato BRT in porto franco con addebito in fattura", lblDesTipoPorto, 2000)
        Else
            lblVettore.BackColor = System.Drawing.Color.Transparent
            lblVettore.ForeColor = System.Drawing.Color.Black
            lblDesTipoPorto.BackColor = System.Drawing.Color.Transparent
            lblDesTipoPorto.ForeColor = System.Drawing.Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Permette di visualizzare i dettagli della destinazione della merce
    ''' all'interno delle apposite caselle della maschera.
    ''' </summary>
    ''' <param name="objDestinazione">
    ''' L'oggetto contente i dati della destinazione della merce da visualizzare.
    ''' </param>
    Private Sub visualizzaDatiDestinazioneMerce(ByVal objDestinazione As DestinazioneInfo)
        ' Nothing clears all six boxes. A new destination gets a freshly constructed
        ' DestinazioneInfo instead, so its boxes take whatever that object's properties hold.
        If (objDestinazione Is Nothing) Then
            txtDescDestMerce.Text = ""
            txtIndirizzoMerce.Text = ""
            txtCittaMerce.Text = ""
            txtCAPMerce.Text = ""
            txtProvinciaMerce.Text = ""
            txtRiferimentoDestMerce.Text = ""
        Else
            txtDescDestMerce.Text = objDestinazione.DESCRIZIONE
            txtIndirizzoMerce.Text = objDestinazione.INDIRIZZO
            txtCittaMerce.Text = objDestinazione.COMUNE
            txtCAPMerce.Text = objDestinazione.CAP
            txtProvinciaMerce.Text = objDestinazione.PROVINCIA
            txtRiferimentoDestMerce.Text = objDestinazione.DESTINAZIONEALTERNATIVA_RIFDESTMERCE
        End If
    End Sub

    ''' <summary>
    ''' Permette di abilitare o disabilitare i pulsanti afferenti alla destinazione merce
    ''' </summary>
    ''' <param name="seAbilitareInputDati">
    ''' Se viene passato il valore True abilita l'inserimento dei dati di destinazione della merce.
    ''' Se viene passato il valore False disabilita l'inserimento dei dati di destinazione della merce.
    ''' </param>
    Private Sub abilitaDatiDestinazioneMerce(ByVal seAbilitareInputDati As Boolean)
        txtDescDestMerce.Enabled = seAbilitareInputDati
        txtIndirizzoMerce.Enabled = seAbilitareInputDati
        txtCittaMerce.Enabled = seAbilitareInputDati
        txtCAPMerce.Enabled = seAbilitareInputDati
        txtProvinciaMerce.Enabled = seAbilitareInputDati
        txtRiferimentoDestMerce.Enabled = seAbilitareInputDati
    End Sub

    ''' <summary>
    ''' Fires on every selection change, including the one made in
    ''' bwDestinazioni_RunWorkerCompleted.
    ''' </summary>
    Private Sub lkpDestinazioni_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lkpDestinazioni.EditValueChanged
        Dim numDest As String = CStr(lkpDestinazioni.EditValue)
        Dim codCliente As String = Convert.ToString(SearchLookUpEditCliente.EditValue)
        caricaDatiDestinazione(codCliente, numDest)
    End Sub


    ''' <summary>
    ''' Chooses among three cases by destination code. The new-destination code gets fixed shipping
    ''' terms and carrier, highlighted, with the goods-destination boxes open for input. The default
    ''' code takes the address from the customer record through GetDestinazionePredefinita. Any
    ''' other code is read from DestinazioneService. In the last two cases the terms and carrier
    ''' come from the customer record, without highlight, and the boxes stay read-only.
    ''' </summary>
    Private Sub caricaDatiDestinazione(ByVal codCliente As String, ByVal numDest As String)
        Dim objCliente As ClienteInfo = ClienteService.GetCliente(codCliente)
        Dim objDestinazione As New DestinazioneInfo
        Dim seEvidenziareTipoPortoVettore As Boolean = False, seAbilitareInputDestinazioneMerce As Boolean = False
        Dim tipoPorto As String = "", vettore As String = ""

        If numDest = DestinazioneInfo.CODICE_DEST_NUOVA_STRING Then
            tipoPorto = "FRANCO CON ADDEBITO"
            vettore = "BRT"
            seEvidenziareTipoPortoVettore = True
            seAbilitareInputDestinazioneMerce = True
        ElseIf numDest = DestinazioneInfo.CODICE_DEST_PREDEFINITA_STRING Then
            objDestinazione = DestinazioneInfo.GetDestinazionePredefinita(objCliente)
            tipoPorto = objCliente.DES_TIPO_PORTO
            vettore = objCliente.RAGSOC_VETT
            seEvidenziareTipoPortoVettore = False
            seAbilitareInputDestinazioneMerce = False
        Else
            objDestinazione = DestinazioneService.GetDestinazione(codCliente, numDest)
            tipoPorto = objCliente.DES_TIPO_PORTO
            vettore = objCliente.RAGSOC_VETT
            seEvidenziareTipoPortoVettore = False
            seAbilitareInputDestinazioneMerce = False
        End If

        ' These three calls set the labels and boxes that Salva reads back into DES_TIPO_PORTO,
        ' RAGSOC_VETT and the DEST_MERCE columns.
        visualizzadatiVettorePorto(vettore, tipoPorto, seEvidenziareTipoPortoVettore)
        visualizzaDatiDestinazioneMerce(objDestinazione)
        abilitaDatiDestinazioneMerce(seAbilitareInputDestinazioneMerce)
    End Sub

    ''' <summary>
    ''' Refills every customer field from the stored record, including the CC address that Salva may
    ''' write back.
    ''' </summary>
    Private Sub SearchLookUpEditCliente_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchLookUpEditCliente.EditValueChanged
        Dim cod_cliente As String = Convert.ToString(SearchLookUpEditCliente.EditValue)

        Dim cliente As ClienteInfo = ClienteService.GetCliente(cod_cliente)

        lblDitta.Text = cliente.RAG_SOC_CF
        lblDitta2.Text = cliente.RAG_SOC_CF_INT
        txtIndirizzo.Text = cliente.INDI_CF
        txtCitta.Text = cliente.COMUNE_CF
        txtCAP.Text = cliente.CAP_CF
        txtProv.Text = cliente.PROVINCIA_CF
        lblPagamento.Text = cliente.DES_PAGA
        txtEmailCC.Text = cliente.EMAILCC
        lblTelefono.Text = cliente.TEL_CF
        lblTieniNota.Text = cliente.FLAG_IN_NOTA
        lblNoteConsegna.Text = cliente.NOTE_CONSEGNA

        ' Resets the carrier and terms to the customer's own and clears and locks the
        ' goods-destination boxes. Until the destination list arrives, no earlier destination's
        ' data stays on screen.
        visualizzadatiVettorePorto(cliente.RAGSOC_VETT, cliente.DES_TIPO_PORTO, False)
        visualizzaDatiDestinazioneMerce(Nothing)
        abilitaDatiDestinazioneMerce(False)

        ' If a destination load is still running, it starts again for this customer when it ends.
        If bwDestinazioni.IsBusy Then _ricaricaDestinazioni = True Else bwDestinazioni.RunWorkerAsync(cliente.COD_CF)
    End Sub
#End Region


End Class
