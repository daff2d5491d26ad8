<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ordiniForm
    Inherits Prinevik.TemplateForm20

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ordiniForm))
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcOrdini = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ic16 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.bbiStampa = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAggiorna = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiInvia = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiModifica = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiElimina = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiVisualizza = New DevExpress.XtraBars.BarSubItem()
        Me.bci1Mese = New DevExpress.XtraBars.BarCheckItem()
        Me.bci6Mesi = New DevExpress.XtraBars.BarCheckItem()
        Me.bciAnno = New DevExpress.XtraBars.BarCheckItem()
        Me.bciTutto = New DevExpress.XtraBars.BarCheckItem()
        Me.beiVisualizza = New DevExpress.XtraBars.BarEditItem()
        Me.cboVisualizza = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.bbiChiudi = New DevExpress.XtraBars.BarButtonItem()
        Me.ic32 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ic16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVisualizza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ic32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn3, Me.GridColumn7, Me.GridColumn4})
        Me.GridView2.GridControl = Me.gcOrdini
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsDetail.ShowDetailTabs = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "COD.ART."
        Me.GridColumn6.FieldName = "CDART"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "DESCRIZIONE"
        Me.GridColumn3.FieldName = "DESCRIZIONE"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Q.TA'"
        Me.GridColumn7.FieldName = "QTA"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "PREZZO"
        Me.GridColumn4.FieldName = "PREZZO"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'gcOrdini
        '
        Me.gcOrdini.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.GridView2
        GridLevelNode1.RelationName = "Dettaglio"
        Me.gcOrdini.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gcOrdini.Location = New System.Drawing.Point(0, 142)
        Me.gcOrdini.MainView = Me.GridView1
        Me.gcOrdini.Name = "gcOrdini"
        Me.gcOrdini.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.gcOrdini.Size = New System.Drawing.Size(609, 250)
        Me.gcOrdini.TabIndex = 1
        Me.gcOrdini.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn9, Me.GridColumn8, Me.GridColumn5})
        Me.GridView1.GridControl = Me.gcOrdini
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "COD_CF"
        Me.GridColumn1.FieldName = "COD_CF"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "DITTA"
        Me.GridColumn2.FieldName = "RAG_SOC_CF"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "DATA"
        Me.GridColumn9.FieldName = "DATAORDINE"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "NR. ORDINE"
        Me.GridColumn8.FieldName = "NUMERO"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "INVIATO"
        Me.GridColumn5.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.GridColumn5.FieldName = "INVIATO"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", False, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.RepositoryItemImageComboBox1.SmallImages = Me.ImageList1
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "button_ok.png")
        Me.ImageList1.Images.SetKeyName(1, "button_cancel.png")
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Images = Me.ic16
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.bbiStampa, Me.bbiAggiorna, Me.bbiInvia, Me.bbiModifica, Me.bbiElimina, Me.bsiVisualizza, Me.bci6Mesi, Me.bciTutto, Me.bci1Mese, Me.bciAnno, Me.beiVisualizza, Me.bbiChiudi})
        Me.RibbonControl1.LargeImages = Me.ic32
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 28
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cboVisualizza})
        Me.RibbonControl1.Size = New System.Drawing.Size(609, 142)
        '
        'ic16
        '
        Me.ic16.ImageStream = CType(resources.GetObject("ic16.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ic16.Images.SetKeyName(0, "printer.png")
        Me.ic16.Images.SetKeyName(1, "reload.png")
        Me.ic16.Images.SetKeyName(2, "mail_send.png")
        Me.ic16.Images.SetKeyName(3, "pencil.png")
        Me.ic16.Images.SetKeyName(4, "editdelete.png")
        Me.ic16.Images.SetKeyName(5, "history.png")
        Me.ic16.Images.SetKeyName(6, "Ribbon_Exit_16x16.png")
        '
        'bbiStampa
        '
        Me.bbiStampa.Caption = "Stampa"
        Me.bbiStampa.Hint = "Anteprima di stampa"
        Me.bbiStampa.Id = 1
        Me.bbiStampa.ImageIndex = 0
        Me.bbiStampa.LargeImageIndex = 0
        Me.bbiStampa.Name = "bbiStampa"
        '
        'bbiAggiorna
        '
        Me.bbiAggiorna.Caption = "Aggiorna"
        Me.bbiAggiorna.Hint = "Aggiorna l'elenco ordini"
        Me.bbiAggiorna.Id = 2
        Me.bbiAggiorna.ImageIndex = 1
        Me.bbiAggiorna.LargeImageIndex = 1
        Me.bbiAggiorna.Name = "bbiAggiorna"
        '
        'bbiInvia
        '
        Me.bbiInvia.Caption = "Invia"
        Me.bbiInvia.Hint = "Invia l'ordine a Bridevik"
        Me.bbiInvia.Id = 3
        Me.bbiInvia.ImageIndex = 2
        Me.bbiInvia.LargeImageIndex = 2
        Me.bbiInvia.Name = "bbiInvia"
        '
        'bbiModifica
        '
        Me.bbiModifica.Caption = "Modifica"
        Me.bbiModifica.Hint = "Modifica l'ordine selezionato"
        Me.bbiModifica.Id = 4
        Me.bbiModifica.ImageIndex = 3
        Me.bbiModifica.LargeImageIndex = 3
        Me.bbiModifica.Name = "bbiModifica"
        '
        'bbiElimina
        '
        Me.bbiElimina.Caption = "Elimina"
        Me.bbiElimina.Hint = "Elimina l'ordine selezionato"
        Me.bbiElimina.Id = 5
        Me.bbiElimina.ImageIndex = 4
        Me.bbiElimina.LargeImageIndex = 4
        Me.bbiElimina.Name = "bbiElimina"
        '
        'bsiVisualizza
        '
        Me.bsiVisualizza.Caption = "Visualizza"
        Me.bsiVisualizza.Id = 7
        Me.bsiVisualizza.ImageIndex = 5
        Me.bsiVisualizza.LargeImageIndex = 5
        Me.bsiVisualizza.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.bci1Mese, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.bci6Mesi), New DevExpress.XtraBars.LinkPersistInfo(Me.bciAnno), New DevExpress.XtraBars.LinkPersistInfo(Me.bciTutto)})
        Me.bsiVisualizza.Name = "bsiVisualizza"
        Me.bsiVisualizza.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'bci1Mese
        '
        Me.bci1Mese.Caption = "Ultimo mese"
        Me.bci1Mese.Id = 15
        Me.bci1Mese.Name = "bci1Mese"
        '
        'bci6Mesi
        '
        Me.bci6Mesi.Caption = "Ultimi 6 mesi"
        Me.bci6Mesi.Id = 13
        Me.bci6Mesi.Name = "bci6Mesi"
        '
        'bciAnno
        '
        Me.bciAnno.Caption = "Ultimo anno"
        Me.bciAnno.Id = 16
        Me.bciAnno.Name = "bciAnno"
        '
        'bciTutto
        '
        Me.bciTutto.Caption = "Tutto"
        Me.bciTutto.Id = 14
        Me.bciTutto.Name = "bciTutto"
        '
        'beiVisualizza
        '
        Me.beiVisualizza.Edit = Me.cboVisualizza
        Me.beiVisualizza.Id = 24
        Me.beiVisualizza.ImageIndex = 5
        Me.beiVisualizza.LargeImageIndex = 5
        Me.beiVisualizza.Name = "beiVisualizza"
        Me.beiVisualizza.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        Me.beiVisualizza.Width = 150
        '
        'cboVisualizza
        '
        Me.cboVisualizza.AutoHeight = False
        Me.cboVisualizza.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboVisualizza.Name = "cboVisualizza"
        Me.cboVisualizza.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'bbiChiudi
        '
        Me.bbiChiudi.Caption = "Chiudi elenco ordini"
        Me.bbiChiudi.Id = 27
        Me.bbiChiudi.ImageIndex = 6
        Me.bbiChiudi.LargeImageIndex = 6
        Me.bbiChiudi.Name = "bbiChiudi"
        '
        'ic32
        '
        Me.ic32.ImageSize = New System.Drawing.Size(32, 32)
        Me.ic32.ImageStream = CType(resources.GetObject("ic32.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ic32.Images.SetKeyName(0, "printer.png")
        Me.ic32.Images.SetKeyName(1, "reload.png")
        Me.ic32.Images.SetKeyName(2, "mail_send.png")
        Me.ic32.Images.SetKeyName(3, "pencil.png")
        Me.ic32.Images.SetKeyName(4, "editdelete.png")
        Me.ic32.Images.SetKeyName(5, "history.png")
        Me.ic32.Images.SetKeyName(6, "Ribbon_Exit_32x32.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Ordine"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiStampa)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiAggiorna)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiInvia)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiModifica)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiElimina)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bsiVisualizza, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.beiVisualizza, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiChiudi, True)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Ordine"
        '
        'ordiniForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 392)
        Me.Controls.Add(Me.gcOrdini)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "ordiniForm"
        Me.Text = "Elenco ordini"
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ic16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVisualizza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ic32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gcOrdini As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents ic16 As DevExpress.Utils.ImageCollection
    Friend WithEvents bbiStampa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ic32 As DevExpress.Utils.ImageCollection
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbiAggiorna As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiInvia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiModifica As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiElimina As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiVisualizza As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bci6Mesi As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciTutto As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bci1Mese As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciAnno As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents beiVisualizza As DevExpress.XtraBars.BarEditItem
    Friend WithEvents cboVisualizza As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents bbiChiudi As DevExpress.XtraBars.BarButtonItem
End Class
