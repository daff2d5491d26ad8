' Edits an order's checks and delivery destination. Controlli, ControllaRighe and
' ControllaQuantita each show a message and return False on the first problem they find.
' Destinations load on a BackgroundWorker: DoWork queries the table and prepends two synthetic
' rows, and RunWorkerCompleted binds them to lkpDestinazioni and shows the order's saved
' destination. After that, every change of the lookup value goes through caricaDatiDestinazione.
' Both paths end with the same three display helpers, which set carrier and port, address fields
' and whether those fields can be edited.
Imports PrilavelUtil2
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Partial Public Class EditOrdineForm
    Inherits Prinevik.TemplateForm20

    ''' <summary>
    ''' The delivery date is checked before the CC address, so only the first failing field gets the
    ''' message and the focus.
    ''' </summary>
    Private Function Controlli() As Boolean
        If dtpConsegna.EditValue Is Nothing Then
            MsgBoxManager.ShowMessage("Seleziona la data di spedizione.", MessageBoxIcon.Information, MessageBoxButtons.OK)
            dtpConsegna.ShowPopup()
            dtpConsegna.Focus()
            Return False
        End If

        ' The CC address is optional; an empty box passes, and only non-empty text is matched
        ' against the pattern.
        If txtEmailCC.Text.Length > 0 Then
            Dim pattern As String = "^([\w-\.]+)@((\[[0-9]{1,3}\." & _
            "[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|" & _
                  "[0-9]{1,3})(\]?)$"

            If Not Regex.IsMatch(txtEmailCC.Text, pattern, _
                                 RegexOptions.IgnoreCase) Then
                MsgBoxManager.ShowMessage("L'indirizzo email non è corretto.", MessageBoxIcon.Information, MessageBoxButtons.OK)
                txtEmailCC.Focus()
                Return False
            End If
        End If

        Return True
    End Function

    Private Function ControllaRighe() As Boolean
        ' An order with no article lines is rejected here, before quantities are checked.
        If _objOrdine.Righe.Count = 0 Then
            TaskDialogHelper.ShowInfoMessage("Righe articoli vuote.", Me)
            Return False
        End If

        Return True
    End Function

    Private Function ControllaQuantita() As Boolean
        ' Stops at the first line with a quantity below 1 and names its article code in the
        ' message.
        For Each riga In _objOrdine.Righe
            If riga.Qta < 1 Then
                MsgBoxManager.ShowMessage(String.Format("Non è possibile inserire quantità minori di 1. Controlla l'articolo {0}", riga.CdArt), MessageBoxIcon.Warning, MessageBoxButtons.OK)
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Runs off the UI thread, so it only reads the order and settings and hands the table back
    ''' through e.Result.
    ''' </summary>
    Private Sub bwDestinazioni_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwDestinazioni.DoWork

        Dim _codCliente As String = _objOrdine.Cliente.COD_CF

        Dim _ds As New DataSet()
        Dim _connStrDest As String : _connStrDest = My.Settings.prinevikConnectionString
        Dim _nomeTableDest As String : _nomeTableDest = "[DESTINAZIONI]"
        Dim _cmdGetDest As String : _cmdGetDest = "SELECT NUMDEST, DESCRIZIONE  + ', ' + INDIRIZZO + ' (' + CAP + ') ' + COMUNE + ' (' + PROVINCIA + ')' AS DESCRIZIONE FROM DESTINAZIONI "

        'visualizzo solo le destinazioni di chi è collegato, altrimenti tutte
        If My.Settings.TipoUtente <> "D" Then
            _cmdGetDest += " WHERE COD_CF = ? "
        End If

        _cmdGetDest += " ORDER BY NUMDEST"

        Dim _adpGetDest As New OleDb.OleDbDataAdapter(_cmdGetDest, _connStrDest)
        If My.Settings.TipoUtente <> "D" Then
            ' A client with no code is queried with an empty string instead of a null parameter.
            _adpGetDest.SelectCommand.Parameters.AddWithValue("COD_CF", If(_codCliente, ""))
        End If
        _adpGetDest.Fill(_ds, _nomeTableDest)

        Dim _dtDest As DataTable
        _dtDest = _ds.Tables(_nomeTableDest)

        ' Two synthetic rows are put at the top of the list: the customer's default destination at
        ' index 0 and a new destination at index 1.
        Dim _row0 As DataRow = _dtDest.NewRow
        _row0("NUMDEST") = DestinazioneInfo.CODICE_DEST_PREDEFINITA_STRING
        _row0("DESCRIZIONE") = DestinazioneInfo.DESC_DEST_PREDEFINITA

        _dtDest.Rows.InsertAt(_row0, 0)

        Dim _row1 As DataRow = _dtDest.NewRow
        _row1("NUMDEST") = DestinazioneInfo.CODICE_DEST_NUOVA_STRING
        _row1("DESCRIZIONE") = DestinazioneInfo.DESC_DEST_NUOVA

        _dtDest.Rows.InsertAt(_row1, 1)

        e.Result = _dtDest
    End Sub

    Private Sub bwDestinazioni_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwDestinazioni.RunWorkerCompleted

        ' Runs on the UI thread. If DoWork threw, its error is shown and the lookup stays disabled.
        If e.Error IsNot Nothing Then
            TaskDialogHelper.ShowErrorMessage(e.Error, Me)
            Exit Sub
        End If
        ' The DataSource is set before the display and value members so the lookup can resolve
        ' NUMDEST to DESCRIZIONE.
        lkpDestinazioni.Properties.DataSource = e.Result
        lkpDestinazioni.Properties.DisplayMember = "DESCRIZIONE"
        lkpDestinazioni.Properties.ValueMember = "NUMDEST"
        lkpDestinazioni.Enabled = True
        lkpDestinazioni.Properties.NullText = "[Seleziona una destinazione]"

        Dim _dtDest As DataTable
        _dtDest = CType(e.Result, DataTable)

        Dim _descrDestinazione As String : _descrDestinazione = ""
        Dim _numDestinazione As String : _numDestinazione = ""

        'recupero la descrizione "default" della destinazione
        For Each row In _dtDest.Rows
            ' If several rows share the order's NUMDEST, the last one wins.
            If row("NUMDEST") = _objOrdine.Destinazione.NUMDEST Then
                _descrDestinazione = row("DESCRIZIONE")
                _numDestinazione = row("NUMDEST")
            End If
        Next

        'ne seleziono il testo nella combo
        lkpDestinazioni.EditValue = lkpDestinazioni.Properties.GetKeyValueByDisplayText(_descrDestinazione)

        'gestione destinazioni su righe
        Dim _seEvidenziare As Boolean : _seEvidenziare = False
        Dim _seAbilitareInput As Boolean : _seAbilitareInput = False

        ' Only the new-destination code highlights carrier and port and unlocks the address boxes.
        ' The default branch and the final Else give the same result.
        If _numDestinazione = DestinazioneInfo.CODICE_DEST_NUOVA_STRING Then
            _seEvidenziare = True
            _seAbilitareInput = True
        ElseIf _numDestinazione = DestinazioneInfo.CODICE_DEST_PREDEFINITA_STRING Then
            _seEvidenziare = False
            _seAbilitareInput = False
        Else
            _seEvidenziare = False
            _seAbilitareInput = False
        End If

        visualizzadatiVettorePorto(_objOrdine.Cliente.RAGSOC_VETT, _objOrdine.Cliente.DES_TIPO_PORTO, _seEvidenziare)
        visualizzaDatiDestinazioneMerce(_objOrdine.Destinazione)

        abilitaDatiDestinazioneMerce(_seAbilitareInput)
    End Sub

    Private Sub visualizzadatiVettorePorto(ByVal vettore As String, ByVal tipoPorto As String, ByVal seEvidenziareVettoreTipoPorto As Boolean)
        lblVettore.Text = vettore
        lblDesTipoPorto.Text = tipoPorto

        ' The highlight uses yellow on green and a two-second tooltip naming BRT free shipping.
        ' The Else branch puts back the plain transparent and black look.
        If seEvidenziareVettoreTipoPorto Then
            lblVettore.BackColor = Color.Green
            lblVettore.ForeColor = Color.Yellow
            lblDesTipoPorto.BackColor = Color.Green
            lblDesTipoPorto.ForeColor = Color.Yellow
            ToolTip1.Show("L'ordine verrà spedito con nostro corriere convenzionato BRT in porto franco con addebito in fattura", lblDesTipoPorto, 2000)
        Else
            lblVettore.BackColor = Color.Transparent
            lblVettore.ForeColor = Color.Black
            lblDesTipoPorto.BackColor = Color.Transparent
            lblDesTipoPorto.ForeColor = Color.Black
        End If

    End Sub

    Private Sub visualizzaDatiDestinazioneMerce(ByVal objDestinazione As DestinazioneInfo)
        ' A missing destination clears all five boxes, for example when no default destination can
        ' be found.
        If objDestinazione Is Nothing Then
            txtDescDestMerce.Text = ""
            txtIndirizzoMerce.Text = ""
            txtCittaMerce.Text = ""
            txtCAPMerce.Text = ""
            txtProvinciaMerce.Text = ""
        Else
            txtDescDestMerce.Text = objDestinazione.DESCRIZIONE
            txtIndirizzoMerce.Text = objDestinazione.INDIRIZZO
            txtCittaMerce.Text = objDestinazione.COMUNE
            txtCAPMerce.Text = objDestinazione.CAP
            txtProvinciaMerce.Text = objDestinazione.PROVINCIA
        End If
    End Sub

    ''' <summary>
    ''' One flag switches all five address boxes together, so a destination can only be typed in
    ''' full or not at all.
    ''' </summary>
    Private Sub abilitaDatiDestinazioneMerce(ByVal seAbilitareInputDati As Boolean)
        txtDescDestMerce.Enabled = seAbilitareInputDati
        txtIndirizzoMerce.Enabled = seAbilitareInputDati
        txtCittaMerce.Enabled = seAbilitareInputDati
        txtCAPMerce.Enabled = seAbilitareInputDati
        txtProvinciaMerce.Enabled = seAbilitareInputDati
    End Sub

    Private Sub lkpDestinazioni_EditValueChanged(sender As Object, e As EventArgs) Handles lkpDestinazioni.EditValueChanged
        ' This handler also fires when RunWorkerCompleted sets the value in code, not only when
        ' the user picks a row.
        Dim _numDest As String = lkpDestinazioni.EditValue
        Dim _codiceCliente As String = _objOrdine.Cliente.COD_CF

        'carico i dati della nuova destinazione
        caricaDatiDestinazione(_codiceCliente, _numDest)
    End Sub

    ''' <summary>
    ''' Loads the client again on every call and picks carrier, port and address for one of three
    ''' kinds of destination code.
    ''' </summary>
    Private Sub caricaDatiDestinazione(ByVal codCliente As String, ByVal numDest As String)

        Dim _objCliente As ClienteInfo : _objCliente = ClienteService.GetCliente(codCliente)

        Dim _objDest As New DestinazioneInfo()

        Dim _seEvidenziare As Boolean : _seEvidenziare = False
        Dim _seAbilitareInput As Boolean : _seAbilitareInput = False
        Dim _vettore As String : _vettore = ""
        Dim _tipoPorto As String : _tipoPorto = ""

        ' A new destination always uses BRT with "FRANCO CON ADDEBITO" and leaves the address
        ' empty for the user to fill in.
        If numDest = DestinazioneInfo.CODICE_DEST_NUOVA_STRING Then
            _tipoPorto = "FRANCO CON ADDEBITO" : _vettore = "BRT"
            _seEvidenziare = True : _seAbilitareInput = True
        ElseIf numDest = DestinazioneInfo.CODICE_DEST_PREDEFINITA_STRING Then
            Dim _listOfDestinazioni As List(Of DestinazioneInfo) : _listOfDestinazioni = DestinazioneService.GetDestinazioni(codCliente)

            'ricerco la prima destinazione di default
            If _listOfDestinazioni.Count > 0 Then
                ' The DESTDEFAULT = 1 row is preferred, then NUMDEST = 1. If neither exists,
                ' _objDest becomes Nothing and the address boxes are cleared.
                _objDest = _listOfDestinazioni.FirstOrDefault(Function(x) x.DESTDEFAULT = 1)

                'non esiste nessuna destinazione con il campo DESTDEFAULT pieno, cerco per NUMDEST = 1
                If _objDest Is Nothing Then
                    _objDest = _listOfDestinazioni.FirstOrDefault(Function(x) x.NUMDEST = 1)
                End If
            Else
                'non ci sono destinazioni, uso i dati dell'anagrafica clienti
                _objDest.INDIRIZZO = _objCliente.INDI_DEST_MERCE
                _objDest.CAP = _objCliente.CAP_DEST_MERCE
                _objDest.COMUNE = _objCliente.COMUNE_DEST_MERCE
                _objDest.PROVINCIA = _objCliente.PROVINCIA_DEST_MERCE
            End If

            _tipoPorto = _objCliente.DES_TIPO_PORTO : _vettore = _objCliente.RAGSOC_VETT
            _seEvidenziare = False : _seAbilitareInput = False
        Else
            ' Any other code is a real NUMDEST, looked up for this client; carrier and port stay
            ' those of the client record.
            _objDest = DestinazioneService.GetDestinazione(codCliente, numDest)

            _tipoPorto = _objCliente.DES_TIPO_PORTO : _vettore = _objCliente.RAGSOC_VETT
            _seEvidenziare = False : _seAbilitareInput = False
        End If

        visualizzadatiVettorePorto(_vettore, _tipoPorto, _seEvidenziare)
        visualizzaDatiDestinazioneMerce(_objDest)

        abilitaDatiDestinazioneMerce(_seAbilitareInput)

    End Sub

End Class
