''' <summary>
''' Loads the CLIENTI table into a DevExpress grid and lets the user switch between grid and card
''' views, print, preview and refresh. InitData binds a freshly filled DataTable to gcClienti, both
''' when the grid loads and on refresh. The unbound "Ditta" column is computed from that bound
''' DataTable, so it depends on the data source staying a DataTable.
''' </summary>
Public Class clientiForm
    Inherits TemplateForm20

    Private Sub gcClienti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcClienti.Load
        InitData()
    End Sub
    Private Sub InitData()
        ' With no connection string nothing is queried and the grid keeps whatever source it
        ' already had.
        If My.Settings.prinevikConnectionString = "" Then Return

        ' Retrieve the data from the data source
        Dim dataSet As New DataSet()
        Dim dataTableName As String = "[CLIENTI]"

        Dim m_strConnection As String = My.Settings.prinevikConnectionString
        Dim dataAdapter As New OleDb.OleDbDataAdapter("SELECT * FROM CLIENTI ORDER BY RAG_SOC_CF", m_strConnection)
        ' Each call builds a new DataSet, so a refresh replaces the whole data source rather than
        ' merging rows.
        dataAdapter.Fill(dataSet, dataTableName)

        gcClienti.DataSource = dataSet.Tables(dataTableName)
        GridView1.BestFitColumns()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        gcClienti.Print()
    End Sub
    Private Sub GrigliaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrigliaToolStripMenuItem.Click
        ' The two menu items are kept mutually exclusive so the check mark matches the active
        ' view.
        gcClienti.MainView = GridView1
        GrigliaToolStripMenuItem.Checked = True
        CardToolStripMenuItem.Checked = False
    End Sub
    Private Sub CardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardToolStripMenuItem.Click
        gcClienti.MainView = CardView1
        CardToolStripMenuItem.Checked = True
        GrigliaToolStripMenuItem.Checked = False
    End Sub
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Me.PrintableComponentLink1.CreateDocument()
        ' The handler titles the preview and makes it an MDI child of this form's parent.
        AddHandler CType(Me.PrintableComponentLink1.PrintingSystem.PreviewFormEx, Form).Load, AddressOf Me.PreviewFormEx_Load
        Me.PrintableComponentLink1.ShowPreview()
    End Sub
    Private Sub PreviewFormEx_Load(ByVal sender As Object, ByVal e As EventArgs)
        Dim preview As DevExpress.XtraPrinting.Preview.PrintPreviewFormEx = CType(sender, DevExpress.XtraPrinting.Preview.PrintPreviewFormEx)
        preview.Text = "Stampa clienti"
        preview.MdiParent = Me.MdiParent
    End Sub
    Private Sub GridView1_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridView1.CustomUnboundColumnData
        If e.Column.FieldName = "Ditta" And e.IsGetData Then
            e.Value = getDitta(CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView), e.ListSourceRowIndex)

        End If
    End Sub
    Private Function getDitta(ByVal view As DevExpress.XtraGrid.Views.Base.ColumnView, ByVal listSourceRowIndex As Integer) As String
        ' ListSourceRowIndex indexes the DataTable's own rows, so index 3 is the fourth table row
        ' whatever the grid's sort or filter.
        Dim dr As DataRow = CType(gcClienti.DataSource, DataTable).Rows(listSourceRowIndex)
        ' For example "Rossi" and "Srl" give "Rossi Srl". A null second field gives "Rossi " with
        ' a trailing space.
        Return dr.Item("RAG_SOC_CF").ToString + " " + dr.Item("RAG_SOC_CF_INT").ToString
    End Function

    Private Sub tsAggiorna_Click(sender As Object, e As EventArgs) Handles tsAggiorna.Click
        InitData()
    End Sub
End Class
