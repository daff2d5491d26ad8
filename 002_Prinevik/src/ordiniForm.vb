' Lists orders with their detail lines in a master-detail grid, limited to a chosen period by
' order date, and lets the user print, send, edit or delete the focused order. InitData builds two
' OleDb queries for the period, fills both tables into one DataSet and links them on IDORDINE so
' each order row expands to its lines. The period comes either from the combo edit value or from
' the check items under bsiVisualizza; each check handler clears the sibling items, reloads, then
' checks itself. Actions read IDORDINE from GridView1's focused row, delegate to OrdineService and
' then patch the grid row in place instead of reloading.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports PrilavelUtil2.MsgBoxManager
Imports System.Data.OleDb
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns

Public Class ordiniForm

#Region "Eventi form"
    ''' <summary>
    ''' When focus moves into a detail view, the parent's focused row is moved to the order owning
    ''' that detail, so actions reading GridView1's focused row work on the order whose lines the
    ''' user is in. Skipped while the grid is being disposed.
    ''' </summary>
    Private Sub gcOrdini_FocusedViewChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.ViewFocusEventArgs) Handles gcOrdini.FocusedViewChanged
        If gcOrdini.GridDisposing Then Return

        If Not e.View.ParentView Is Nothing Then
            DirectCast(e.View.ParentView, DevExpress.XtraGrid.Views.Base.ColumnView).FocusedRowHandle = e.View.SourceRowHandle
        End If
    End Sub

    Private Sub gcOrdini_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcOrdini.Load
        Try
            Me.cboVisualizza.Items.Add(New FiltroInfo With {.Descrizione = "Tutto", .Filtro = "ALL"})
            Me.cboVisualizza.Items.Add(New FiltroInfo With {.Descrizione = "Ultimo mese", .Filtro = "1M"})
            ' Add returns the index of the new item; the six-month entry is kept as the starting
            ' selection.
            Dim inx As Integer = Me.cboVisualizza.Items.Add(New FiltroInfo With {.Descrizione = "Ultimi 6 mesi", .Filtro = "6M"})
            Me.cboVisualizza.Items.Add(New FiltroInfo With {.Descrizione = "Ultimo anno", .Filtro = "1A"})

            Dim selected As FiltroInfo = DirectCast(Me.cboVisualizza.Items(inx), FiltroInfo)

            Me.beiVisualizza.EditValue = selected

            InitData(selected.Filtro)

            ' Checks the menu item matching the default combo selection so both controls agree.
            Me.bci6Mesi.Checked = True
        Catch ex As Exception
            ShowMessage(msgToShow.ProcFail, ex)
        End Try
    End Sub

    Private Sub bbiStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiStampa.ItemClick
        OrdineService.StampaOrdinePdf(CInt(Me.GridView1.GetFocusedRowCellValue("IDORDINE")), MdiParent)
    End Sub

    Private Sub bbiAggiorna_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiAggiorna.ItemClick
        ' deseleziona tutti gli item del bsiVisualizza
        UncheckItemLinks(Me.bsiVisualizza)
        ' Refresh always returns to the six-month period, whatever was selected before, and checks
        ' that item.
        InitData("6M")

        Me.bci6Mesi.Checked = True
    End Sub

    ''' <summary>
    ''' Filter codes "1M", "6M" and "1A" set a cutoff back from the current time; any other code,
    ''' "ALL" included, loads every order. AddMonths clamps to the shorter month: run on the 31st of
    ''' a month after a 30-day month, the one-month cutoff is the 30th.
    ''' </summary>
    Private Sub InitData(ByVal filtro As String)
        Dim cn As New OleDbConnection(My.Settings.prinevikConnectionString)
        Dim cOrdini As New OleDbCommand
        Dim cDettaglio As New OleDbCommand
        cOrdini.Connection = cn
        cDettaglio.Connection = cn

        Select Case filtro
            Case "1M"
                ' Date goes in as a #yyyy-MM-dd# literal and >= keeps orders on the cutoff day.
                ' The detail query joins ORDINI with the same cutoff so every loaded line has its
                ' order loaded too.
                cOrdini.CommandText = String.Format("SELECT * FROM ORDINI WHERE DATAORDINE >=#{0}# ORDER BY DATAORDINE DESC", Now.AddMonths(-1).ToString("yyyy-MM-dd"))
                cDettaglio.CommandText = String.Format("SELECT RIGHEORDINI.* FROM RIGHEORDINI INNER JOIN ORDINI ON RIGHEORDINI.IDORDINE=ORDINI.IDORDINE WHERE ORDINI.DATAORDINE >=#{0}# ORDER BY RIGHEORDINI.POS", Now.AddMonths(-1).ToString("yyyy-MM-dd"))
            Case "6M"
                cOrdini.CommandText = String.Format("SELECT * FROM ORDINI WHERE DATAORDINE >=#{0}# ORDER BY DATAORDINE DESC", Now.AddMonths(-6).ToString("yyyy-MM-dd"))
                cDettaglio.CommandText = String.Format("SELECT RIGHEORDINI.* FROM RIGHEORDINI INNER JOIN ORDINI ON RIGHEORDINI.IDORDINE=ORDINI.IDORDINE WHERE ORDINI.DATAORDINE >=#{0}# ORDER BY RIGHEORDINI.POS", Now.AddMonths(-6).ToString("yyyy-MM-dd"))
            Case "1A"
                cOrdini.CommandText = String.Format("SELECT * FROM ORDINI WHERE DATAORDINE >=#{0}# ORDER BY DATAORDINE DESC", Now.AddYears(-1).ToString("yyyy-MM-dd"))
                cDettaglio.CommandText = String.Format("SELECT RIGHEORDINI.* FROM RIGHEORDINI INNER JOIN ORDINI ON RIGHEORDINI.IDORDINE=ORDINI.IDORDINE WHERE ORDINI.DATAORDINE >=#{0}# ORDER BY RIGHEORDINI.POS", Now.AddYears(-1).ToString("yyyy-MM-dd"))
            Case Else
                ' No cutoff: both tables are read whole.
                cOrdini.CommandText = "SELECT * FROM ORDINI ORDER BY DATAORDINE DESC"
                cDettaglio.CommandText = "SELECT * FROM RIGHEORDINI ORDER BY POS"
        End Select

        ' Fill opens and closes the connection itself when it is closed, which is why cn is never
        ' opened here.
        Dim daOrdini As New OleDbDataAdapter(cOrdini)
        Dim daDettaglio As New OleDbDataAdapter(cDettaglio)

        Dim ds As New DataSet

        ' The table names given here must match those used for the relation and DataMember below.
        daOrdini.Fill(ds, "ORDINI")
        daDettaglio.Fill(ds, "RIGHEORDINI")

        Dim dc1 As DataColumn = ds.Tables("ORDINI").Columns("IDORDINE")
        Dim dc2 As DataColumn = ds.Tables("RIGHEORDINI").Columns("IDORDINE")

        ' By default this also adds a unique constraint on ORDINI.IDORDINE and a foreign key on
        ' RIGHEORDINI, so adding it throws if a line has no matching order in the loaded set; the
        ' grid shows child rows through this relation.
        ds.Relations.Add("Dettaglio", dc1, dc2)

        ' The whole DataSet is replaced on each call; ForceInitialize makes the grid build its
        ' views from it at once.
        gcOrdini.DataSource = ds
        gcOrdini.DataMember = "ORDINI"
        gcOrdini.ForceInitialize()
    End Sub

    Private Sub bbiInvia_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiInvia.ItemClick
        Try
            If Me.GridView1.RowCount = 0 Then
                ShowMessage("Non ci sono ordini da inviare.", MessageBoxIcon.Information, MessageBoxButtons.OK)
            Else
                ' The sent flag comes from the service, not the grid cell, so it reflects the
                ' stored state.
                Dim ord As OrdineInfo = OrdineService.GetOrdine(CInt(Me.GridView1.GetFocusedRowCellValue("IDORDINE")))
                If ord.Inviato Then
                    If MessageBox.Show("L'ordine è già stato inviato. Lo vuoi inviare nuovamente ?", "Conferma di invio", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        Return
                    End If
                End If

                Me.Cursor = Cursors.WaitCursor

                Dim idOrdine As Integer = CInt(Me.GridView1.GetFocusedRowCellValue("IDORDINE"))
                ' On False nothing is shown and the order stays unsent in both grid and storage.
                Dim result As Boolean = OrdineService.InviaOrdine(idOrdine)

                If result Then
                    ' segna l'ordine come inviato
                    Me.GridView1.SetRowCellValue(Me.GridView1.FocusedRowHandle, "INVIATO", True)
                    ' The grid cell is changed only in the local DataSet; this call is what
                    ' persists the sent state.
                    OrdineService.ImpostaComeInviato(idOrdine)

                    ShowMessage(msgToShow.ProcOK)
                End If
            End If
        Catch ex As Exception
            ShowMessage(msgToShow.ProcFail, ex)
        Finally
            ' Runs also after the early Return when the user declines resending, so the cursor is
            ' always restored.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub bbiModifica_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiModifica.ItemClick
        Try
            If Me.GridView1.RowCount = 0 Then
                ShowMessage("Non ci sono ordini da modificare.", MessageBoxIcon.Information, MessageBoxButtons.OK)
            Else
                Dim ord As OrdineInfo = OrdineService.GetOrdine(CInt(Me.GridView1.GetFocusedRowCellValue("IDORDINE")))
                ' Sent orders are locked against editing.
                If ord.Inviato Then
                    ShowMessage("L'ordine è già stato inviato e non può essere modificato.", MessageBoxIcon.Information, MessageBoxButtons.OK)
                Else
                    Me.Cursor = Cursors.WaitCursor

                    ' IdOrdine must be set before LoadOrdine so the editor knows which order to
                    ' load; the list is not reloaded after editing.
                    Dim form As New EditOrdineForm With {.IdOrdine = CInt(Me.GridView1.GetFocusedRowCellValue("IDORDINE")), .MdiParent = Me.MdiParent, .WindowState = FormWindowState.Maximized}
                    form.LoadOrdine()
                    form.Show()
                    form.BringToFront()

                    Me.Cursor = Cursors.Arrow
                End If
            End If
        Catch ex As Exception
            ' No Finally here, so the cursor is reset on the failure path as well.
            Me.Cursor = Cursors.Arrow
            ShowMessage(msgToShow.ProcFail, ex)
        End Try
    End Sub

    Private Sub bbiElimina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiElimina.ItemClick
        Try
            If Me.GridView1.RowCount = 0 Then
                ShowMessage("Non ci sono ordini da eliminare.", MessageBoxIcon.Information, MessageBoxButtons.OK)
            Else
                ' The prompt names the order by the focused row's COD_CF and RAG_SOC_CF columns.
                Dim msg As String = String.Format("Confermi la cancellazione dell'ordine {0}-{1}?", Me.GridView1.GetFocusedRowCellValue("COD_CF"), Me.GridView1.GetFocusedRowCellValue("RAG_SOC_CF"))
                If MessageBox.Show(msg, "Conferma di eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' Deleted in storage first; if the service throws, the row stays in the grid.
                    OrdineService.EliminaOrdine(CInt(Me.GridView1.GetFocusedRowCellValue("IDORDINE")))

                    ' Removes the order from the local DataSet; with the relation's default
                    ' cascade rule its loaded lines go with it.
                    Me.GridView1.DeleteRow(Me.GridView1.FocusedRowHandle)
                End If
            End If
        Catch ex As Exception
            ShowMessage(msgToShow.ProcFail, ex)
        End Try

    End Sub

    Private Sub bbiChiudi_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiChiudi.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each period item follows the same order: clear all checks, reload, then check itself.
    ''' </summary>
    Private Sub bci6Mesi_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bci6Mesi.ItemClick
        ' deseleziona tutti gli item del bsiVisualizza
        UncheckItemLinks(Me.bsiVisualizza)
        InitData("6M")

        Me.bci6Mesi.Checked = True
    End Sub

    Private Sub bci1Mese_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bci1Mese.ItemClick
        ' deseleziona tutti gli item del bsiVisualizza
        UncheckItemLinks(Me.bsiVisualizza)
        InitData("1M")

        Me.bci1Mese.Checked = True
    End Sub

    Private Sub bciAnno_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciAnno.ItemClick
        ' deseleziona tutti gli item del bsiVisualizza
        UncheckItemLinks(Me.bsiVisualizza)
        InitData("1A")

        Me.bciAnno.Checked = True
    End Sub

    Private Sub bciTutto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bciTutto.ItemClick
        ' deseleziona tutti gli item del bsiVisualizza
        UncheckItemLinks(Me.bsiVisualizza)
        InitData("ALL")

        Me.bciTutto.Checked = True
    End Sub


    ''' <summary>
    ''' Only BarCheckItemLink entries are touched; Down is their checked state, and other link kinds
    ''' are skipped.
    ''' </summary>
    Private Sub UncheckItemLinks(ByVal subItem As BarSubItem)
        For Each link As BarItemLink In subItem.ItemLinks
            Dim ch As BarCheckItemLink = TryCast(link, BarCheckItemLink)
            If ch IsNot Nothing AndAlso ch.Item.Down Then
                ch.Item.Down = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Expects EditValue to hold a FiltroInfo from the combo list; this path reloads data but
    ''' leaves the menu check items as they were.
    ''' </summary>
    Private Sub beiVisualizza_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles beiVisualizza.EditValueChanged
        Dim item As FiltroInfo = DirectCast(beiVisualizza.EditValue, FiltroInfo)

        InitData(item.Filtro)
    End Sub
#End Region
End Class
