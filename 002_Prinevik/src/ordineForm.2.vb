Imports System.Data.OleDb
Imports PrilavelUtil2.MsgBoxManager

Partial Public Class ordineForm
    Inherits TemplateForm20

    Private Sub ordineForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Both tabs are selected in turn, so the form opens on the customer tab.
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
        Dim fc As New DevExpress.XtraGrid.StyleFormatCondition()
        fc.ApplyToRow = True
        fc.Appearance.BackColor = Color.Red
        fc.Appearance.Options.UseBackColor = True
        fc.Appearance.Options.HighPriority = True
        fc.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        ' Whole rows turn red when the ordered quantity exceeds stock, except composite items.
        fc.Expression = "Qta > Giacenza AND Composto=0"
        Me.GridView1.FormatConditions.Add(fc)


        ' The lookups stay disabled with a loading text until their background load completes and
        ' rebinds them.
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

        Me.gcOrdine.DataSource = righe
        '
        ' valore predefinito per la data
        '
        dtpData.EditValue = Today
        dtpConsegna.EditValue = Nothing
    End Sub

    Private Sub ordineForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' - - - - - - - - - - - - - - 
        ' se stanno lavorando, 
        ' li cancello (comando send async cancel"
        ' - - - - - - - - - - - - - - 
        If bwClienti.IsBusy Then bwClienti.CancelAsync()
        If bwArticoli.IsBusy Then bwArticoli.CancelAsync()
        If bwPromo.IsBusy Then bwPromo.CancelAsync()
        If bwDestinazioni.IsBusy Then bwDestinazioni.CancelAsync()

        If _changed Then
            Dim qSave As DialogResult = ShowMessage(msgToShow.SaveData)
            ' Cancel keeps the form open. No closes and discards the changes.
            If qSave = DialogResult.Cancel Then
                e.Cancel = True
            ElseIf qSave = DialogResult.Yes Then
                ' A failed save also keeps the form open, so nothing is lost.
                If Not Salva() Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub


    Private Sub lkpListino_EditValueChanged(sender As Object, e As System.EventArgs) Handles lkpListino.EditValueChanged
        ' Clearing the lookup returns early, so the previous article details stay on screen.
        If Me.lkpListino.EditValue Is Nothing Then Exit Sub
        Dim dtArticolo As New DataTable("listino")
        Dim conString As String = My.Settings.prinevikConnectionString
        Dim pSearch As New OleDbParameter

        With pSearch
            .DbType = DbType.String
            .Value = Me.lkpListino.EditValue.ToString()
        End With

        Using DbConn As New OleDbConnection(conString)
            Dim cmdArticolo As New OleDbCommand("SELECT * FROM LISTINO WHERE CDART=?", DbConn)
            cmdArticolo.Parameters.Add(pSearch)

            DbConn.Open()

            Dim reader As OleDbDataReader = cmdArticolo.ExecuteReader()

            While reader.Read()
                lblDescrizione.Text = reader("DESCRIZIONE").ToString()
                txtUM.Text = reader("UM").ToString()
                txtPrezzo.Text = reader("PREZZO").ToString()
                lblGiacenza.Text = reader("GIACENZA2").ToString() & " (" & CDate(reader("DATA")).ToString("dd/MM/yy") & ")"
                ' Stock is flagged when its date is more than 7 days old. Example: data on the 1st
                ' gives the 8th, which is before today the 9th, so it is flagged. Exactly 7 days
                ' old is not flagged.
                If DateAdd(DateInterval.Day, 7, CDate(reader("DATA"))) < Now.Date Then
                    Giacenza.Image = My.Resources.messagebox_warning16x16
                    Giacenza.OptionsToolTip.ToolTip = String.Format("Attenzione, giacenza non aggiornata da oltre {0} giorni", 7)
                Else
                    Giacenza.Image = Nothing
                    Giacenza.OptionsToolTip.ToolTip = String.Empty
                End If
                lblPromo.Text = reader("DESCRPROMO").ToString()
                ' A null QTAMIN defaults the quantity to 1, and the add check skips the multiple
                ' test because QtaMinima has no value.
                If IsDBNull(reader("QTAMIN")) Then
                    txtQta.Text = "1"
                Else
                    txtQta.Text = reader("QTAMIN").ToString()
                End If

            End While
            reader.Close()
        End Using
    End Sub

    Private Sub lkpListino_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles lkpListino.QueryPopUp
        ' The popup stays closed until at least 2 characters are typed, which keeps the list
        ' search narrow.
        If lkpListino.Text.Length < 2 Then
            e.Cancel = True
        End If
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        If Me.lkpListino.EditValue Is Nothing Then Exit Sub

        If String.IsNullOrEmpty(lblDescrizione.Text) Then
            ShowMessage("Seleziona un articolo.", MessageBoxIcon.Information, MessageBoxButtons.OK)
            lkpListino.ShowPopup()
            lkpListino.Focus()
            Exit Sub
        End If

        ' qta minima = 1
        If CInt(txtQta.EditValue) < 1 Then
            ShowMessage("Non è possibile inserire quantità minori di 1", MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Exit Sub
        End If
        _changed = True

        Dim Cdart As String = Me.lkpListino.EditValue.ToString()
        Dim ART As ArticoloInfo = OrdineService.GetArticolo(Cdart)
        Dim qta As Integer = CInt(txtQta.EditValue)

        'verifico quantita minima
        If If(ART.QtaMinima.HasValue, qta Mod ART.QtaMinima > 0, False) Then
            ShowMessage("QUANTITÀ ERRATA! L'articolo " & Cdart & " scelto prevede una quantità minima da ordinare.(Bisogna inserire multipli di " & ART.QtaMinima.Value.ToString & " !)", MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim riga As New RigaInfo

        With riga
            .CdArt = ART.Cdart
            .Um = ART.Um
            .Descrizione = ART.Descrizione
            .Sconto1 = CDec(txtSconto1.EditValue)
            .Sconto2 = CDec(txtSconto2.EditValue)
            .Prezzo = CDec(txtPrezzo.EditValue)
            .Qta = CInt(txtQta.EditValue)
            If Not String.IsNullOrEmpty(ART.DescrPromo) Then
                .DescrPromo = ART.DescrPromo
            End If
            ' If PROMO does not parse, TryParse leaves Promo at 0.
            Int32.TryParse(lkpListino.GetColumnValue("PROMO").ToString(), riga.Promo)
            .Peso = ART.Peso
            .Giacenza = ART.Giacenza
            ' A row counts as composite when Giacenza2 contains "composto". Composite rows are
            ' never painted red by the stock condition set in Load.
            .Composto = ART.Giacenza2.Contains("composto")
            .QtaMinima = ART.QtaMinima
            .Note_Articolo = ""
        End With

        righe.Add(riga)
        Me.gcOrdine.RefreshDataSource()
        Me.GridView1.ExpandAllGroups()
        ' righe.Count - 1 is the list index of the new row. GetRowHandle turns it into a grid
        ' handle, which can differ when the grid is grouped.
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

        If e.Column.FieldName <> "Qta" Then Exit Sub
        ' verifico che la cella cui sto lavorando sia la QTA
        Dim newValue As Integer = CInt(e.Value.ToString)

        ' qta minima = 1
        If newValue < 1 Then
            ShowMessage("Non è possibile inserire quantità minori di 1", MessageBoxIcon.Warning, MessageBoxButtons.OK)
            ' Writes back the positive value, e.g. -6 becomes 6. SetRowCellValue raises
            ' CellValueChanged again, so the new value goes through the checks below.
            Me.GridView1.SetRowCellValue(e.RowHandle, Me.GridView1.Columns("Qta"), Math.Abs(newValue).ToString)
            Exit Sub
        End If

        ' verifico quantita minima
        Dim Cdart As String = Me.GridView1.GetRowCellValue(e.RowHandle, Me.GridView1.Columns("CdArt")).ToString
        Dim ART As ArticoloInfo = OrdineService.GetArticolo(Cdart)
        If If(ART.QtaMinima.HasValue, newValue Mod ART.QtaMinima > 0, False) Then
            ShowMessage("QUANTITÀ ERRATA! L'articolo " & Cdart & " prevede una quantità minima da ordinare.(Bisogna inserire multipli di " & ART.QtaMinima.Value.ToString & " !)", MessageBoxIcon.Warning, MessageBoxButtons.OK)
            ' Resets the cell to the minimum itself, which is always a valid multiple.
            Me.GridView1.SetRowCellValue(e.RowHandle, Me.GridView1.Columns("Qta"), ART.QtaMinima.Value.ToString)
            Exit Sub
        End If
    End Sub

    Private Sub gridview1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        ' Only Ctrl+Delete removes a row. A plain Delete is left to the grid.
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

    Private Sub btnExtra10_Click(sender As System.Object, e As System.EventArgs) Handles btnExtra10.Click
        ' verifica presenza promo selezionata
        If lkpPromo.EditValue Is Nothing Then
            ShowMessage("Seleziona una promozione", MessageBoxIcon.Information, MessageBoxButtons.OK)
            Exit Sub
        End If

        ' txtScExtra holds a fraction and PROMOMIN/PROMOMAX hold percentages. Example: 0.12
        ' becomes 12 and passes a 10 to 15 range. Both bounds are allowed.
        If Convert.ToDecimal(txtScExtra.EditValue) * 100 < Convert.ToDecimal(lkpPromo.GetColumnValue("PROMOMIN").ToString()) OrElse Convert.ToDecimal(txtScExtra.EditValue) * 100 > Convert.ToDecimal(lkpPromo.GetColumnValue("PROMOMAX").ToString()) Then
            ShowMessage($"Lo sconto consentito per la promozione {lkpPromo.Text} va da un minimo del {Convert.ToDecimal(lkpPromo.GetColumnValue("PROMOMIN")).ToString("#.00")}% ad un massimo del {Convert.ToDecimal(lkpPromo.GetColumnValue("PROMOMAX")).ToString("#.00")}%.", MessageBoxIcon.Information, MessageBoxButtons.OK)
            Exit Sub
        End If

        ' applico sconto 
        For Each riga As RigaInfo In righe
            ' Only rows whose Promo matches the selected promotion get the extra discount. Other
            ' rows keep their Sconto2.
            If riga.Promo = Convert.ToInt32(lkpPromo.EditValue) Then
                riga.Sconto2 = CDec(txtScExtra.EditValue)
            End If
        Next
        gcOrdine.RefreshDataSource()
    End Sub

    Private Sub btnExtra5_Click(sender As System.Object, e As System.EventArgs) Handles btnExtra5.Click
        ' Sets Sconto2 on every row, whatever its promotion, with no range check against the
        ' promotion limits.
        For Each riga As RigaInfo In righe
            riga.Sconto2 = CDec(txtScExtra.EditValue)
        Next
        gcOrdine.RefreshDataSource()
    End Sub

    Private Sub btnNext_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click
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
        Dim cnString As String = My.Settings.prinevikConnectionString
        Dim tblName As String = "[CLIENTI]"

        ' The list is sorted on RAG_SOC_CF, the same column the lookup displays.
        Dim daClienti As New OleDbDataAdapter("SELECT * FROM CLIENTI ORDER BY RAG_SOC_CF", cnString)
        daClienti.Fill(Ds, tblName)
        e.Result = Ds.Tables(tblName) ' se debugging  = > doppio click per visualizzare il contenuto della table
    End Sub

    Private Sub bwClienti_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwClienti.RunWorkerCompleted
        ' Reading e.Result rethrows the exception if DoWork failed.
        Me.SearchLookUpEditCliente.Properties.DataSource = e.Result
        Me.SearchLookUpEditCliente.Properties.DisplayMember = "RAG_SOC_CF"
        Me.SearchLookUpEditCliente.Properties.ValueMember = "COD_CF"
        Me.SearchLookUpEditCliente.Enabled = True
        Me.SearchLookUpEditCliente.Properties.NullText = "[Seleziona un cliente]"
        ' Demo users get customer "-1" preselected.
        If My.Settings.TipoUtente = "D" Then Me.SearchLookUpEditCliente.EditValue = "-1"
    End Sub

    Private Sub bwArticoli_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwArticoli.DoWork
        e.Result = OrdineService.GetListino()
    End Sub

End Class
