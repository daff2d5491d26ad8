Imports PrilavelUtil2

Partial Class EditOrdineForm
    Inherits Prinevik.TemplateForm20

    ''' <summary>
    ''' The setter only stores the value. It does no validation, so zero and negative values are
    ''' kept as given. Assigning it does not by itself reload or refresh anything the form already
    ''' shows.
    ''' </summary>
    Public Property IdOrdine As Int32
        Get
            Return _idOrdine
        End Get
        Set(value As Int32)
            _idOrdine = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the order IdOrdine into the form: customer, destination, dates, notes and its lines.
    ''' </summary>
    Public Sub LoadOrdine()
        ' _objOrdine is replaced here and read by every later handler, including
        ' bwDestinazioni_DoWork, which Load starts. So IdOrdine must be set and LoadOrdine called
        ' before the form loads.
        _objOrdine = OrdineService.GetOrdine(_idOrdine)
        With _objOrdine.Cliente
            lblCodice.Text = .COD_CF
            lblDitta.Text = .RAG_SOC_CF
            lblDitta2.Text = .RAG_SOC_CF_INT
            txtIndirizzo.Text = .INDI_CF
            txtCitta.Text = .COMUNE_CF
            txtCAP.Text = .CAP_CF
            txtProv.Text = .PROVINCIA_CF
            lblPagamento.Text = .DES_PAGA
            lblTelefono.Text = .TEL_CF
            lblTieniNota.Text = .FLAG_IN_NOTA
            lblNoteConsegna.Text = .NOTE_CONSEGNA
        End With
        lblData.Text = _objOrdine.DataOrdine.ToShortDateString
        txtNumero.Text = _objOrdine.Numero
        dtpConsegna.EditValue = _objOrdine.Consegna
        txtNote.Text = _objOrdine.Note
        txtEmailCC.Text = _objOrdine.EMAILCC
        ' The grid is bound straight to the Righe list. btnAdd and the promotion buttons change
        ' that list and then only refresh the grid, and Salva writes the same list out.
        gcOrdine.DataSource = _objOrdine.Righe
        ' The flag is cleared last, so a freshly loaded order counts as unchanged and FormClosing
        ' asks nothing until an edit sets it again.
        _changed = False
    End Sub

    Private Sub EditOrdineForm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        TabbedControlGroup1.SelectedTabPage = lcgCliente
        ' For user type D the four promotion items are hidden. bwPromo still loads the promotions
        ' below.
        If My.Settings.TipoUtente = "D" Then
            lciPromo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciApplicaPromo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciExtraValore.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciScontoPromo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        ' Each call adds one more format condition to the view, so this runs once per Load.
        ColoraGiacenza(GridView1)

        ' The lookups stay disabled until their background load completes.
        lkpListino.Enabled = False
        lkpPromo.Enabled = False
        lkpDestinazioni.Enabled = False
        ' The three workers run side by side. Each Completed handler fills and enables only its
        ' own lookup, so they may finish in any order.
        bwArticoli.RunWorkerAsync()
        bwPromo.RunWorkerAsync()
        bwDestinazioni.RunWorkerAsync()
        lblPromo.Text = String.Empty
    End Sub

    Private Sub EditOrdineForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If bwArticoli.IsBusy Then bwArticoli.CancelAsync()
        If bwPromo.IsBusy Then bwPromo.CancelAsync()
        If bwDestinazioni.IsBusy Then bwDestinazioni.CancelAsync()

        ' Only Cancel, or a Yes whose save fails, keeps the form open. No closes the form and
        ' drops the edits.
        If _changed Then
            Dim qSave As DialogResult = MsgBoxManager.ShowMessage(MsgBoxManager.msgToShow.SaveData)
            If qSave = DialogResult.Cancel Then
                e.Cancel = True
            ElseIf qSave = DialogResult.Yes AndAlso Not Salva() Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the changed order back: its row in ORDINI, then its lines replaced.
    ''' </summary>
    Private Function Salva() As Boolean
        Try
            ' CloseEditor and then UpdateCurrentRow push a cell still being edited into Righe
            ' before the checks read it. If the row cannot be posted, the save stops with nothing
            ' written.
            GridView1.CloseEditor()
            If Not GridView1.UpdateCurrentRow() Then Return False
            ' DoValidate commits a typed delivery date to EditValue, which Controlli then tests
            ' for Nothing.
            dtpConsegna.DoValidate()
            ' OrElse stops at the first failing check, so the user sees one message at a time.
            If Not Controlli() OrElse Not ControllaRighe() OrElse Not ControllaQuantita() Then Return False

            ' The UPDATE, the DELETE and the INSERTs share this connection without a transaction.
            ' If an exception comes after the UPDATE, the statements already run stay applied and
            ' Salva returns False.
            Using conn As New OleDb.OleDbConnection(My.Settings.prinevikConnectionString)
                ' OleDb binds the ? marks by position, so the AddWithValue calls below must follow
                ' this column order, with IDORDINE last.
                Dim cmd As New OleDb.OleDbCommand("UPDATE ORDINI SET NUMERO=?, CONSEGNA=?, NOTEORDINE=?, EMAILCC=?, NUMDEST=?, DES_DEST_MERCE=?, " &
                    "INDI_DEST_MERCE=?, CAP_DEST_MERCE=?, COMUNE_DEST_MERCE=?, PROVINCIA_DEST_MERCE=?, DES_TIPO_PORTO=?, RAGSOC_VETT=? WHERE IDORDINE=?", conn)
                cmd.Parameters.AddWithValue("NUMERO", txtNumero.Text)
                cmd.Parameters.AddWithValue("CONSEGNA", dtpConsegna.EditValue)
                cmd.Parameters.AddWithValue("NOTEORDINE", txtNote.Text)
                cmd.Parameters.AddWithValue("EMAILCC", txtEmailCC.Text)
                ' The selected lookup key is stored as text. It can also be one of the two fixed
                ' entries added by bwDestinazioni_DoWork rather than a real destination.
                cmd.Parameters.AddWithValue("NUMDEST", CStr(lkpDestinazioni.EditValue))
                cmd.Parameters.AddWithValue("DES_DEST_MERCE", txtDescDestMerce.Text)
                cmd.Parameters.AddWithValue("INDI_DEST_MERCE", txtIndirizzoMerce.Text)
                cmd.Parameters.AddWithValue("CAP_DEST_MERCE", txtCAPMerce.Text)
                cmd.Parameters.AddWithValue("COMUNE_DEST_MERCE", txtCittaMerce.Text)
                cmd.Parameters.AddWithValue("PROVINCIA_DEST_MERCE", txtProvinciaMerce.Text)
                ' Carrier and freight are taken from the labels, that is, whatever
                ' visualizzadatiVettorePorto last displayed.
                cmd.Parameters.AddWithValue("DES_TIPO_PORTO", lblDesTipoPorto.Text)
                cmd.Parameters.AddWithValue("RAGSOC_VETT", lblVettore.Text)
                cmd.Parameters.AddWithValue("IDORDINE", _idOrdine)
                conn.Open()
                cmd.ExecuteNonQuery()

                ' The lines are replaced as a whole: every old row of the order is deleted, and
                ' ScriviRighe inserts each line in Righe again, with POS numbered from 1 in list
                ' order.
                Dim cancella As New OleDb.OleDbCommand("DELETE FROM RIGHEORDINI WHERE IDORDINE=?", conn)
                cancella.Parameters.AddWithValue("IDORDINE", _idOrdine)
                cancella.ExecuteNonQuery()
                ScriviRighe(conn, _idOrdine, _objOrdine.Righe)
            End Using
            _changed = False

            ' This is asked on every successful save, including one started from FormClosing.
            ProponiInvioEStampa(Me, _idOrdine)
            Return True
        Catch ex As Exception
            ' Any exception in the checks or the database ends here. The False result keeps the
            ' form open.
            MsgBoxManager.ShowMessage(MsgBoxManager.msgToShow.ProcFail, ex)
            Return False
        End Try
    End Function

    Private Sub bbiSalva_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSalva.ItemClick
        ' Closing after a successful save raises FormClosing, which finds _changed already False
        ' and asks nothing more.
        If Salva() Then Me.Close()
    End Sub

    Private Sub bbiChiudi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiChiudi.ItemClick
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As System.EventArgs) Handles btnAdd.Click
        ' NuovaRiga sets _changed through its ByRef argument only after the article and the
        ' minimum-1 checks pass. Nothing means a check refused the line.
        Dim riga As RigaInfo = NuovaRiga(lkpListino, lblDescrizione, txtQta, txtPrezzo, txtSconto1, txtSconto2, _changed)
        If riga Is Nothing Then Exit Sub

        _objOrdine.Righe.Add(riga)
        gcOrdine.RefreshDataSource()
        ' The new line is last in Righe, so its list index is Count - 1. For example, with 3 lines
        ' index 2 is turned into a grid row handle and focused.
        GridView1.FocusedRowHandle = GridView1.GetRowHandle(_objOrdine.Righe.Count - 1)
        PulisciArticolo(lblDescrizione, lblGiacenza, lblPromo, txtUM, txtPrezzo, txtSconto1, txtSconto2, txtScExtra)
        lkpListino.Focus()
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        ' Any cell edit marks the order as changed, even when VerificaQuantitaRiga then rewrites
        ' the quantity.
        _changed = True
        VerificaQuantitaRiga(GridView1, e)
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        ' Only Ctrl+Delete removes a row. A plain Delete is left to the grid.
        If e.KeyCode = Keys.Delete And e.Modifiers = Keys.Control Then
            GridView1.DeleteRow(GridView1.FocusedRowHandle)
            _changed = True
        End If
    End Sub

    Private Sub ribeEliminaRiga_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ribeEliminaRiga.ButtonClick
        GridView1.DeleteRow(GridView1.FocusedRowHandle)
        _changed = True
    End Sub

    Private Sub btnApplicaPromo_Click(sender As Object, e As System.EventArgs) Handles btnApplicaPromo.Click
        ' The grid is refreshed only when the promotion discount was actually applied.
        If ApplicaScontoPromo(lkpPromo, txtScExtra, _objOrdine.Righe) Then gcOrdine.RefreshDataSource()
    End Sub

    Private Sub btnExtraValore_Click(sender As Object, e As System.EventArgs) Handles btnExtraValore.Click
        For Each riga As RigaInfo In _objOrdine.Righe
            ' Unlike ApplicaScontoPromo, this sets Sconto2 on every line, without checking the
            ' promotion or its range.
            riga.Sconto2 = CDec(txtScExtra.EditValue)
        Next
        gcOrdine.RefreshDataSource()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As System.EventArgs) Handles btnNext.Click
        ' Moves from the customer tab, which Load selects, to the articles tab.
        TabbedControlGroup1.SelectedTabPage = lcgArticoli
    End Sub

    Private Sub bwArticoli_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwArticoli.DoWork
        ' This runs on a worker thread, so the price list reaches the UI only through e.Result in
        ' RunWorkerCompleted.
        e.Result = OrdineService.GetListino()
    End Sub

    Private Sub bwArticoli_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwArticoli.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            ' On error the article lookup stays disabled, as Load left it.
            TaskDialogHelper.ShowErrorMessage(e.Error, Me)
            Exit Sub
        End If
        MostraListino(lkpListino, e.Result)
    End Sub

    Private Sub bwPromo_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwPromo.DoWork
        e.Result = OrdineService.GetPromo()
    End Sub

    Private Sub bwPromo_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwPromo.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            ' On error the promotion lookup stays disabled, so Apply promotion finds no EditValue
            ' and asks for a choice.
            TaskDialogHelper.ShowErrorMessage(e.Error, Me)
            Exit Sub
        End If
        MostraPromo(lkpPromo, e.Result)
    End Sub

    Private Sub lkpListino_EditValueChanged(sender As Object, e As System.EventArgs) Handles lkpListino.EditValueChanged
        ' Each article choice queries LISTINO again on the UI thread. It fills the description,
        ' unit, price, suggested quantity, stock and promotion label used by btnAdd.
        MostraArticolo(lkpListino, lblDescrizione, txtUM, txtPrezzo, txtQta, lblGiacenza, lblPromo, layGiacenza)
    End Sub

    Private Sub lkpListino_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles lkpListino.QueryPopUp
        ' The popup stays closed until at least 2 characters are typed.
        If lkpListino.Text.Length < 2 Then e.Cancel = True
    End Sub

End Class
