' Event handlers for the order-entry form. On load, the customer, price-list, promo and
' destination lookups are disabled behind a loading placeholder, background workers fetch
' customers, articles and promos, and the grid is bound to the shared righe list. Adding an
' article, editing or deleting grid rows and the promo and discount buttons all change righe and
' set _changed. On close, busy workers are asked to cancel, and unsaved changes trigger a save
' prompt that can keep the form open. Worker results are assigned to controls only in
' RunWorkerCompleted, which runs on the UI thread.
Imports System.Data.OleDb
Imports PrilavelUtil2.MsgBoxManager

Partial Public Class ordineForm
    Inherits TemplateForm20

    Private Sub ordineForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' The articles page is selected first, and the form then opens on the customer page.
        TabbedControlGroup1.SelectedTabPage = lcgArticoli
        TabbedControlGroup1.SelectedTabPage = lcgCliente

        ' ''''''''''''''''''''''''''''''''''''''''
        ' per il demo, nascondo le promotions
        If My.Settings.TipoUtente = "D" Then
            lciPromo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciApplicaPromo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciExtraValore.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciScontoPromo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' - - - - - - - - - - - - - - - - - - - - -
        ' stile condizionale griglia
        ColoraGiacenza(Me.GridView1)


        ' Each lookup stays disabled with a loading placeholder until its data is bound; for
        ' customers that happens in bwClienti_RunWorkerCompleted.
        Me.SearchLookUpEditCliente.Enabled = False
        Me.SearchLookUpEditCliente.Properties.NullText = "[Caricamento in corso...]"
        Me.lkpListino.Properties.NullText = "[Caricamento in corso...]"
        Me.lkpListino.Enabled = False
        Me.lkpPromo.Properties.NullText = "[Caricamento in corso...]"
        Me.lkpPromo.Enabled = False
        Me.lkpDestinazioni.Properties.NullText = "[Caricamento in corso...]"
        Me.lkpDestinazioni.Enabled = False


        '' - - - - - - - - - - - - - - - - - - - - - - 
        '' carico dati clienti
        '' - - - - - - - - - - - - - - - - - - - - - - 
        bwClienti.RunWorkerAsync()

        '' - - - - - - - - - - - - - - - - - - - - - - 
        '' carico articoli
        '' - - - - - - - - - - - - - - - - - - - - - - 
        bwArticoli.RunWorkerAsync()

        '' - - - - - - - - - - - - - - - - - - - - - - 
        '' carico promo
        '' - - - - - - - - - - - - - - - - - - - - - - 
        bwPromo.RunWorkerAsync()

        lblPromo.Text = String.Empty

        ' The grid shows righe directly, so handlers that change righe call RefreshDataSource
        ' afterwards.
        Me.gcOrdine.DataSource = righe
        '
        ' valore predefinito per la data
        '
        dtpData.EditValue = Today
        ' The delivery date starts empty, while the order date defaults to today.
        dtpConsegna.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' CancelAsync only requests cancellation; it does not wait for the worker to stop.
    ''' </summary>
    Private Sub ordineForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' - - - - - - - - - - - - - - 
        ' se stanno lavorando, 
        ' li cancello (comando send async cancel"
        ' - - - - - - - - - - - - - - 
        If bwClienti.IsBusy Then bwClienti.CancelAsync()
        If bwArticoli.IsBusy Then bwArticoli.CancelAsync()
        If bwPromo.IsBusy Then bwPromo.CancelAsync()
        If bwDestinazioni.IsBusy Then bwDestinazioni.CancelAsync()

        ' Cancel keeps the form open, and so does Yes when Salva returns False; any other answer
        ' closes it without saving.
        If _changed Then
            Dim qSave As DialogResult = ShowMessage(msgToShow.SaveData)
            If qSave = DialogResult.Cancel Then
                e.Cancel = True
            ElseIf qSave = DialogResult.Yes Then
                If Not Salva() Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub


    Private Sub lkpListino_EditValueChanged(sender As Object, e As System.EventArgs) Handles lkpListino.EditValueChanged
        MostraArticolo(lkpListino, lblDescrizione, txtUM, txtPrezzo, txtQta, lblGiacenza, lblPromo, Giacenza)
    End Sub

    ''' <summary>
    ''' The popup opens only after at least two characters are typed, so an empty or one-character
    ''' entry never opens it.
    ''' </summary>
    Private Sub lkpListino_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles lkpListino.QueryPopUp
        If lkpListino.Text.Length < 2 Then
            e.Cancel = True
        End If
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        Dim riga As RigaInfo = NuovaRiga(lkpListino, lblDescrizione, txtQta, txtPrezzo, txtSconto1, txtSconto2, _changed)
        ' NuovaRiga returns Nothing when no row should be added, and then the list is left
        ' unchanged.
        If riga Is Nothing Then Exit Sub

        righe.Add(riga)
        Me.gcOrdine.RefreshDataSource()
        Me.GridView1.ExpandAllGroups()
        ' The new row is at index righe.Count - 1 (with three rows, index 2). GetRowHandle turns
        ' that data index into a view handle, which can differ from the index when rows are
        ' grouped.
        Me.GridView1.FocusedRowHandle = Me.GridView1.GetRowHandle(righe.Count - 1)


        Pulisci()
        lkpListino.Focus()
    End Sub

    Private Sub bbiSalva_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiSalva.ItemClick
        If Salva() Then
            Me.Close()
        End If
    End Sub

    Private Sub bbiChiudi_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiChiudi.ItemClick
        Me.Close()
    End Sub

    Private Sub GridView1_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        _changed = True

        ' _changed is set before the quantity check, so any edit counts as unsaved.
        VerificaQuantitaRiga(GridView1, e)
    End Sub

    Private Sub gridview1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        ' This matches only Ctrl+Delete; Ctrl+Shift+Delete leaves Modifiers different from
        ' Keys.Control.
        If e.KeyCode = Keys.Delete And e.Modifiers = Keys.Control Then
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            view.DeleteRow(view.FocusedRowHandle)
            _changed = True
        End If
    End Sub

    Private Sub ribeEliminaRiga_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ribeEliminaRiga.ButtonClick
        Me.GridView1.DeleteRow(Me.GridView1.FocusedRowHandle)
        _changed = True
    End Sub

    Private Sub btnApplicaPromo_Click(sender As System.Object, e As System.EventArgs) Handles btnApplicaPromo.Click
        ' The grid is refreshed only when ApplicaScontoPromo reports True.
        If ApplicaScontoPromo(lkpPromo, txtScExtra, righe) Then gcOrdine.RefreshDataSource()
    End Sub

    Private Sub btnExtraValore_Click(sender As System.Object, e As System.EventArgs) Handles btnExtraValore.Click
        For Each riga As RigaInfo In righe
            ' Every row gets the same second discount, overwriting per-row values; an empty editor
            ' (Nothing) converts to 0 and clears them.
            riga.Sconto2 = CDec(txtScExtra.EditValue)
        Next
        gcOrdine.RefreshDataSource()
    End Sub

    Private Sub btnNext_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click
        ' Any exception from changing the page is swallowed, and the form stays where it was.
        Try
            TabbedControlGroup1.SelectedTabPage = lcgArticoli
        Catch ex As Exception
            ' do nothing
        End Try
    End Sub

    Private Sub bwClienti_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwClienti.DoWork
        '' - - - - - - - - - - - - - - - - - - - - - - 
        '' carico dati clienti
        '' - - - - - - - - - - - - - - - - - - - - - - 
        Dim Ds As New DataSet
        ' This runs on the worker thread, so it touches no controls; Fill opens and closes the
        ' connection itself.
        Dim cnString As String = My.Settings.prinevikConnectionString
        Dim tblName As String = "[CLIENTI]"

        Dim daClienti As New OleDbDataAdapter("SELECT * FROM CLIENTI ORDER BY RAG_SOC_CF", cnString)
        ' An exception from Fill reaches RunWorkerCompleted as e.Error.
        daClienti.Fill(Ds, tblName)
        ' The table is read back under the same bracketed name it was filled with.
        e.Result = Ds.Tables(tblName) ' se debugging  = > doppio click per visualizzare il contenuto della table
    End Sub

    Private Sub bwClienti_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwClienti.RunWorkerCompleted
        ' A failed load is shown, and the lookup stays disabled.
        If e.Error IsNot Nothing Then
            TaskDialogHelper.ShowErrorMessage(e.Error, Me)
            Exit Sub
        End If
        ' The lookup displays the company name (RAG_SOC_CF) but stores the customer code (COD_CF)
        ' as its value.
        Me.SearchLookUpEditCliente.Properties.DataSource = e.Result
        Me.SearchLookUpEditCliente.Properties.DisplayMember = "RAG_SOC_CF"
        Me.SearchLookUpEditCliente.Properties.ValueMember = "COD_CF"
        Me.SearchLookUpEditCliente.Enabled = True
        Me.SearchLookUpEditCliente.Properties.NullText = "[Seleziona un cliente]"
        ' Demo users get the customer with code "-1" preselected.
        If My.Settings.TipoUtente = "D" Then Me.SearchLookUpEditCliente.EditValue = "-1"
    End Sub

    Private Sub bwArticoli_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwArticoli.DoWork
        ' Any exception from GetListino surfaces as e.Error in the worker's completion event.
        e.Result = OrdineService.GetListino()
    End Sub

End Class
