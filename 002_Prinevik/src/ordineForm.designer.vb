Partial Class ordineForm
    Inherits Prinevik.TemplateForm20

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ordineForm))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.gcGiacenza = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.lblDescrizione = New DevExpress.XtraEditors.LabelControl
        Me.SearchLookUpEditCliente = New DevExpress.XtraEditors.SearchLookUpEdit
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.ic16 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.bbiSalva = New DevExpress.XtraBars.BarButtonItem
        Me.bbiChiudi = New DevExpress.XtraBars.BarButtonItem
        Me.ic32 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.SearchLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.txtDescDestMerce = New System.Windows.Forms.TextBox
        Me.txtProvinciaMerce = New System.Windows.Forms.TextBox
        Me.txtCittaMerce = New System.Windows.Forms.TextBox
        Me.txtCAPMerce = New System.Windows.Forms.TextBox
        Me.txtIndirizzoMerce = New System.Windows.Forms.TextBox
        Me.lkpDestinazioni = New DevExpress.XtraEditors.LookUpEdit
        Me.lblNoteConsegna = New DevExpress.XtraEditors.LabelControl
        Me.lblTieniNota = New DevExpress.XtraEditors.LabelControl
        Me.btnNext = New DevExpress.XtraEditors.SimpleButton
        Me.lkpPromo = New DevExpress.XtraEditors.LookUpEdit
        Me.lblPromo = New DevExpress.XtraEditors.LabelControl
        Me.txtProv = New DevExpress.XtraEditors.TextEdit
        Me.txtCAP = New DevExpress.XtraEditors.TextEdit
        Me.txtUM = New DevExpress.XtraEditors.TextEdit
        Me.lblDestMerce = New DevExpress.XtraEditors.LabelControl
        Me.lblDesTipoPorto = New DevExpress.XtraEditors.LabelControl
        Me.lblTelefono = New DevExpress.XtraEditors.LabelControl
        Me.dtpData = New DevExpress.XtraEditors.DateEdit
        Me.txtEmailCC = New System.Windows.Forms.TextBox
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit
        Me.lblPagamento = New DevExpress.XtraEditors.LabelControl
        Me.dtpConsegna = New DevExpress.XtraEditors.DateEdit
        Me.txtScExtra = New DevExpress.XtraEditors.TextEdit
        Me.lblGiacenza = New DevExpress.XtraEditors.LabelControl
        Me.lblDitta2 = New DevExpress.XtraEditors.LabelControl
        Me.lblDitta = New DevExpress.XtraEditors.LabelControl
        Me.txtNumero = New System.Windows.Forms.TextBox
        Me.btnExtraValore = New DevExpress.XtraEditors.SimpleButton
        Me.btnApplicaPromo = New DevExpress.XtraEditors.SimpleButton
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton
        Me.gcOrdine = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcPeso = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcPrezzoNetto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcImportoNetto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcElimina = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ribeEliminaRiga = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gcComposto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtSconto2 = New DevExpress.XtraEditors.TextEdit
        Me.txtSconto1 = New DevExpress.XtraEditors.TextEdit
        Me.txtPrezzo = New DevExpress.XtraEditors.TextEdit
        Me.txtQta = New DevExpress.XtraEditors.TextEdit
        Me.lkpListino = New DevExpress.XtraEditors.LookUpEdit
        Me.txtCitta = New System.Windows.Forms.TextBox
        Me.lblVettore = New DevExpress.XtraEditors.LabelControl
        Me.txtIndirizzo = New System.Windows.Forms.TextBox
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.lcgCliente = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lcgArticoli = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lciApplicaPromo = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciExtraValore = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.lciScontoPromo = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.Giacenza = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciPromo = New DevExpress.XtraLayout.LayoutControlItem
        Me.bwClienti = New System.ComponentModel.BackgroundWorker
        Me.bwArticoli = New System.ComponentModel.BackgroundWorker
        Me.bwPromo = New System.ComponentModel.BackgroundWorker
        Me.bwDestinazioni = New System.ComponentModel.BackgroundWorker
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ZoomTrackBarControl1 = New DevExpress.XtraEditors.ZoomTrackBarControl
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.txtRiferimentoDestMerce = New System.Windows.Forms.TextBox
        Me.Riferimento = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.SearchLookUpEditCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ic16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ic32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpDestinazioni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpPromo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCAP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpConsegna.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpConsegna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtScExtra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ribeEliminaRiga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSconto2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSconto1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrezzo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpListino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciApplicaPromo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciExtraValore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciScontoPromo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Giacenza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPromo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoomTrackBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoomTrackBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Riferimento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcGiacenza
        '
        Me.gcGiacenza.AppearanceCell.Options.UseTextOptions = True
        Me.gcGiacenza.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gcGiacenza.Caption = "GIAC."
        Me.gcGiacenza.FieldName = "GiacenzaDisplay"
        Me.gcGiacenza.Name = "gcGiacenza"
        Me.gcGiacenza.OptionsColumn.AllowEdit = False
        Me.gcGiacenza.OptionsColumn.ReadOnly = True
        Me.gcGiacenza.Visible = True
        Me.gcGiacenza.VisibleIndex = 8
        Me.gcGiacenza.Width = 31
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.txtRiferimentoDestMerce)
        Me.LayoutControl1.Controls.Add(Me.ZoomTrackBarControl1)
        Me.LayoutControl1.Controls.Add(Me.lblDescrizione)
        Me.LayoutControl1.Controls.Add(Me.SearchLookUpEditCliente)
        Me.LayoutControl1.Controls.Add(Me.txtDescDestMerce)
        Me.LayoutControl1.Controls.Add(Me.txtProvinciaMerce)
        Me.LayoutControl1.Controls.Add(Me.txtCittaMerce)
        Me.LayoutControl1.Controls.Add(Me.txtCAPMerce)
        Me.LayoutControl1.Controls.Add(Me.txtIndirizzoMerce)
        Me.LayoutControl1.Controls.Add(Me.lkpDestinazioni)
        Me.LayoutControl1.Controls.Add(Me.lblNoteConsegna)
        Me.LayoutControl1.Controls.Add(Me.lblTieniNota)
        Me.LayoutControl1.Controls.Add(Me.btnNext)
        Me.LayoutControl1.Controls.Add(Me.lkpPromo)
        Me.LayoutControl1.Controls.Add(Me.lblPromo)
        Me.LayoutControl1.Controls.Add(Me.txtProv)
        Me.LayoutControl1.Controls.Add(Me.txtCAP)
        Me.LayoutControl1.Controls.Add(Me.txtUM)
        Me.LayoutControl1.Controls.Add(Me.lblDestMerce)
        Me.LayoutControl1.Controls.Add(Me.lblDesTipoPorto)
        Me.LayoutControl1.Controls.Add(Me.lblTelefono)
        Me.LayoutControl1.Controls.Add(Me.dtpData)
        Me.LayoutControl1.Controls.Add(Me.txtEmailCC)
        Me.LayoutControl1.Controls.Add(Me.txtNote)
        Me.LayoutControl1.Controls.Add(Me.lblPagamento)
        Me.LayoutControl1.Controls.Add(Me.dtpConsegna)
        Me.LayoutControl1.Controls.Add(Me.txtScExtra)
        Me.LayoutControl1.Controls.Add(Me.lblGiacenza)
        Me.LayoutControl1.Controls.Add(Me.lblDitta2)
        Me.LayoutControl1.Controls.Add(Me.lblDitta)
        Me.LayoutControl1.Controls.Add(Me.txtNumero)
        Me.LayoutControl1.Controls.Add(Me.btnExtraValore)
        Me.LayoutControl1.Controls.Add(Me.btnApplicaPromo)
        Me.LayoutControl1.Controls.Add(Me.btnAdd)
        Me.LayoutControl1.Controls.Add(Me.gcOrdine)
        Me.LayoutControl1.Controls.Add(Me.txtSconto2)
        Me.LayoutControl1.Controls.Add(Me.txtSconto1)
        Me.LayoutControl1.Controls.Add(Me.txtPrezzo)
        Me.LayoutControl1.Controls.Add(Me.txtQta)
        Me.LayoutControl1.Controls.Add(Me.lkpListino)
        Me.LayoutControl1.Controls.Add(Me.txtCitta)
        Me.LayoutControl1.Controls.Add(Me.lblVettore)
        Me.LayoutControl1.Controls.Add(Me.txtIndirizzo)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 142)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(877, 230, 357, 410))
        Me.LayoutControl1.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AutoSize
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1044, 432)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lblDescrizione
        '
        Me.lblDescrizione.Location = New System.Drawing.Point(65, 94)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(423, 21)
        Me.lblDescrizione.StyleController = Me.LayoutControl1
        Me.lblDescrizione.TabIndex = 36
        '
        'SearchLookUpEditCliente
        '
        Me.SearchLookUpEditCliente.Location = New System.Drawing.Point(93, 46)
        Me.SearchLookUpEditCliente.MenuManager = Me.RibbonControl1
        Me.SearchLookUpEditCliente.Name = "SearchLookUpEditCliente"
        Me.SearchLookUpEditCliente.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.SearchLookUpEditCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUpEditCliente.Properties.NullText = "[Seleziona un cliente]"
        Me.SearchLookUpEditCliente.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
        Me.SearchLookUpEditCliente.Properties.PopupFormMinSize = New System.Drawing.Size(1000, 300)
        Me.SearchLookUpEditCliente.Properties.PopupFormSize = New System.Drawing.Size(500, 300)
        Me.SearchLookUpEditCliente.Properties.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.LiveResize
        Me.SearchLookUpEditCliente.Properties.ShowClearButton = False
        Me.SearchLookUpEditCliente.Properties.ShowFooter = False
        Me.SearchLookUpEditCliente.Properties.ShowPopupShadow = False
        Me.SearchLookUpEditCliente.Properties.View = Me.SearchLookUpEdit1View
        Me.SearchLookUpEditCliente.Size = New System.Drawing.Size(910, 20)
        Me.SearchLookUpEditCliente.StyleController = Me.LayoutControl1
        Me.SearchLookUpEditCliente.TabIndex = 63
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Images = Me.ic16
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.bbiSalva, Me.bbiChiudi})
        Me.RibbonControl1.LargeImages = Me.ic32
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.Size = New System.Drawing.Size(1044, 142)
        '
        'ic16
        '
        Me.ic16.ImageStream = CType(resources.GetObject("ic16.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ic16.Images.SetKeyName(0, "filesave.png")
        Me.ic16.Images.SetKeyName(1, "Ribbon_Exit_16x16.png")
        '
        'bbiSalva
        '
        Me.bbiSalva.Caption = "Invia ordine"
        Me.bbiSalva.Id = 1
        Me.bbiSalva.ImageIndex = 0
        Me.bbiSalva.LargeImageIndex = 0
        Me.bbiSalva.Name = "bbiSalva"
        '
        'bbiChiudi
        '
        Me.bbiChiudi.Caption = "Chiudi nuovo ordine"
        Me.bbiChiudi.Id = 2
        Me.bbiChiudi.ImageIndex = 1
        Me.bbiChiudi.LargeImageIndex = 1
        Me.bbiChiudi.Name = "bbiChiudi"
        '
        'ic32
        '
        Me.ic32.ImageSize = New System.Drawing.Size(32, 32)
        Me.ic32.ImageStream = CType(resources.GetObject("ic32.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ic32.Images.SetKeyName(0, "filesave.png")
        Me.ic32.Images.SetKeyName(1, "Ribbon_Exit_32x32.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Ordine"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiSalva)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiChiudi, True)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Ordine"
        '
        'SearchLookUpEdit1View
        '
        Me.SearchLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn9, Me.GridColumn10})
        Me.SearchLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SearchLookUpEdit1View.Name = "SearchLookUpEdit1View"
        Me.SearchLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SearchLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Codice"
        Me.GridColumn9.FieldName = "COD_CF"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 0
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Ditta"
        Me.GridColumn10.FieldName = "RAG_SOC_CF"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 1
        '
        'txtDescDestMerce
        '
        Me.txtDescDestMerce.Location = New System.Drawing.Point(179, 300)
        Me.txtDescDestMerce.Name = "txtDescDestMerce"
        Me.txtDescDestMerce.Size = New System.Drawing.Size(824, 20)
        Me.txtDescDestMerce.TabIndex = 62
        '
        'txtProvinciaMerce
        '
        Me.txtProvinciaMerce.Location = New System.Drawing.Point(909, 324)
        Me.txtProvinciaMerce.Name = "txtProvinciaMerce"
        Me.txtProvinciaMerce.Size = New System.Drawing.Size(94, 20)
        Me.txtProvinciaMerce.TabIndex = 61
        '
        'txtCittaMerce
        '
        Me.txtCittaMerce.Location = New System.Drawing.Point(787, 324)
        Me.txtCittaMerce.Name = "txtCittaMerce"
        Me.txtCittaMerce.Size = New System.Drawing.Size(93, 20)
        Me.txtCittaMerce.TabIndex = 60
        '
        'txtCAPMerce
        '
        Me.txtCAPMerce.Location = New System.Drawing.Point(661, 324)
        Me.txtCAPMerce.Name = "txtCAPMerce"
        Me.txtCAPMerce.Size = New System.Drawing.Size(96, 20)
        Me.txtCAPMerce.TabIndex = 59
        '
        'txtIndirizzoMerce
        '
        Me.txtIndirizzoMerce.Location = New System.Drawing.Point(165, 324)
        Me.txtIndirizzoMerce.Name = "txtIndirizzoMerce"
        Me.txtIndirizzoMerce.Size = New System.Drawing.Size(469, 20)
        Me.txtIndirizzoMerce.TabIndex = 58
        '
        'lkpDestinazioni
        '
        Me.lkpDestinazioni.Location = New System.Drawing.Point(120, 276)
        Me.lkpDestinazioni.Name = "lkpDestinazioni"
        Me.lkpDestinazioni.Properties.AutoSearchColumnIndex = 1
        Me.lkpDestinazioni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkpDestinazioni.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DESCRIZIONE", 100, "DESCRIZIONE"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NUMDEST", "NUMDEST", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lkpDestinazioni.Properties.NullText = "[Seleziona una destinazione]"
        Me.lkpDestinazioni.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.lkpDestinazioni.Size = New System.Drawing.Size(883, 20)
        Me.lkpDestinazioni.StyleController = Me.LayoutControl1
        Me.lkpDestinazioni.TabIndex = 5
        '
        'lblNoteConsegna
        '
        Me.lblNoteConsegna.Location = New System.Drawing.Point(107, 252)
        Me.lblNoteConsegna.Name = "lblNoteConsegna"
        Me.lblNoteConsegna.Size = New System.Drawing.Size(896, 20)
        Me.lblNoteConsegna.StyleController = Me.LayoutControl1
        Me.lblNoteConsegna.TabIndex = 57
        '
        'lblTieniNota
        '
        Me.lblTieniNota.Location = New System.Drawing.Point(872, 228)
        Me.lblTieniNota.Name = "lblTieniNota"
        Me.lblTieniNota.Size = New System.Drawing.Size(131, 20)
        Me.lblTieniNota.StyleController = Me.LayoutControl1
        Me.lblTieniNota.TabIndex = 56
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(876, 382)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(127, 22)
        Me.btnNext.StyleController = Me.LayoutControl1
        Me.btnNext.TabIndex = 55
        Me.btnNext.Text = "Passa agli articoli"
        '
        'lkpPromo
        '
        Me.lkpPromo.Location = New System.Drawing.Point(57, 119)
        Me.lkpPromo.Name = "lkpPromo"
        Me.lkpPromo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkpPromo.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DESCRIZIONE", "PROMO"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PROMOMIN", "MIN", 20, DevExpress.Utils.FormatType.Custom, "#.00", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PROMOMAX", "MAX", 20, DevExpress.Utils.FormatType.Custom, "#.00", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lkpPromo.Properties.NullText = "[Seleziona Promo]"
        Me.lkpPromo.Size = New System.Drawing.Size(148, 20)
        Me.lkpPromo.StyleController = Me.LayoutControl1
        Me.lkpPromo.TabIndex = 52
        '
        'lblPromo
        '
        Me.lblPromo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPromo.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblPromo.Location = New System.Drawing.Point(544, 70)
        Me.lblPromo.Name = "lblPromo"
        Me.lblPromo.Size = New System.Drawing.Size(37, 13)
        Me.lblPromo.StyleController = Me.LayoutControl1
        Me.lblPromo.TabIndex = 50
        Me.lblPromo.Text = "Promo"
        '
        'txtProv
        '
        Me.txtProv.Location = New System.Drawing.Point(952, 94)
        Me.txtProv.Name = "txtProv"
        Me.txtProv.Properties.ReadOnly = True
        Me.txtProv.Size = New System.Drawing.Size(51, 20)
        Me.txtProv.StyleController = Me.LayoutControl1
        Me.txtProv.TabIndex = 49
        '
        'txtCAP
        '
        Me.txtCAP.Location = New System.Drawing.Point(437, 94)
        Me.txtCAP.Name = "txtCAP"
        Me.txtCAP.Properties.ReadOnly = True
        Me.txtCAP.Size = New System.Drawing.Size(57, 20)
        Me.txtCAP.StyleController = Me.LayoutControl1
        Me.txtCAP.TabIndex = 48
        '
        'txtUM
        '
        Me.txtUM.Location = New System.Drawing.Point(130, 70)
        Me.txtUM.Name = "txtUM"
        Me.txtUM.Size = New System.Drawing.Size(51, 20)
        Me.txtUM.StyleController = Me.LayoutControl1
        Me.txtUM.TabIndex = 47
        '
        'lblDestMerce
        '
        Me.lblDestMerce.Location = New System.Drawing.Point(120, 228)
        Me.lblDestMerce.Name = "lblDestMerce"
        Me.lblDestMerce.Size = New System.Drawing.Size(687, 20)
        Me.lblDestMerce.StyleController = Me.LayoutControl1
        Me.lblDestMerce.TabIndex = 46
        '
        'lblDesTipoPorto
        '
        Me.lblDesTipoPorto.Location = New System.Drawing.Point(986, 204)
        Me.lblDesTipoPorto.Name = "lblDesTipoPorto"
        Me.lblDesTipoPorto.Size = New System.Drawing.Size(17, 20)
        Me.lblDesTipoPorto.StyleController = Me.LayoutControl1
        Me.lblDesTipoPorto.TabIndex = 45
        '
        'lblTelefono
        '
        Me.lblTelefono.Location = New System.Drawing.Point(69, 204)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.Size = New System.Drawing.Size(702, 20)
        Me.lblTelefono.StyleController = Me.LayoutControl1
        Me.lblTelefono.TabIndex = 43
        '
        'dtpData
        '
        Me.dtpData.EditValue = Nothing
        Me.dtpData.Location = New System.Drawing.Point(897, 70)
        Me.dtpData.Name = "dtpData"
        Me.dtpData.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpData.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtpData.Size = New System.Drawing.Size(106, 20)
        Me.dtpData.StyleController = Me.LayoutControl1
        Me.dtpData.TabIndex = 41
        '
        'txtEmailCC
        '
        Me.txtEmailCC.Location = New System.Drawing.Point(450, 118)
        Me.txtEmailCC.MaxLength = 200
        Me.txtEmailCC.Name = "txtEmailCC"
        Me.txtEmailCC.Size = New System.Drawing.Size(395, 20)
        Me.txtEmailCC.TabIndex = 40
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(50, 142)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Properties.MaxLength = 255
        Me.txtNote.Size = New System.Drawing.Size(953, 58)
        Me.txtNote.StyleController = Me.LayoutControl1
        Me.txtNote.TabIndex = 44
        '
        'lblPagamento
        '
        Me.lblPagamento.Location = New System.Drawing.Point(832, 204)
        Me.lblPagamento.Name = "lblPagamento"
        Me.lblPagamento.Size = New System.Drawing.Size(45, 20)
        Me.lblPagamento.StyleController = Me.LayoutControl1
        Me.lblPagamento.TabIndex = 38
        '
        'dtpConsegna
        '
        Me.dtpConsegna.EditValue = Nothing
        Me.dtpConsegna.Location = New System.Drawing.Point(903, 118)
        Me.dtpConsegna.Name = "dtpConsegna"
        Me.dtpConsegna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpConsegna.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtpConsegna.Size = New System.Drawing.Size(100, 20)
        Me.dtpConsegna.StyleController = Me.LayoutControl1
        Me.dtpConsegna.TabIndex = 37
        '
        'txtScExtra
        '
        Me.txtScExtra.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtScExtra.Location = New System.Drawing.Point(521, 119)
        Me.txtScExtra.Name = "txtScExtra"
        Me.txtScExtra.Properties.Mask.EditMask = "p"
        Me.txtScExtra.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtScExtra.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtScExtra.Size = New System.Drawing.Size(54, 20)
        Me.txtScExtra.StyleController = Me.LayoutControl1
        Me.txtScExtra.TabIndex = 35
        '
        'lblGiacenza
        '
        Me.lblGiacenza.Location = New System.Drawing.Point(545, 94)
        Me.lblGiacenza.Name = "lblGiacenza"
        Me.lblGiacenza.Size = New System.Drawing.Size(458, 21)
        Me.lblGiacenza.StyleController = Me.LayoutControl1
        Me.lblGiacenza.TabIndex = 34
        '
        'lblDitta2
        '
        Me.lblDitta2.Location = New System.Drawing.Point(416, 70)
        Me.lblDitta2.Name = "lblDitta2"
        Me.lblDitta2.Size = New System.Drawing.Size(451, 20)
        Me.lblDitta2.StyleController = Me.LayoutControl1
        Me.lblDitta2.TabIndex = 31
        '
        'lblDitta
        '
        Me.lblDitta.Location = New System.Drawing.Point(50, 70)
        Me.lblDitta.Name = "lblDitta"
        Me.lblDitta.Size = New System.Drawing.Size(362, 20)
        Me.lblDitta.StyleController = Me.LayoutControl1
        Me.lblDitta.TabIndex = 30
        '
        'txtNumero
        '
        Me.txtNumero.Location = New System.Drawing.Point(70, 118)
        Me.txtNumero.MaxLength = 50
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(308, 20)
        Me.txtNumero.TabIndex = 24
        '
        'btnExtraValore
        '
        Me.btnExtraValore.Location = New System.Drawing.Point(356, 119)
        Me.btnExtraValore.Name = "btnExtraValore"
        Me.btnExtraValore.Size = New System.Drawing.Size(143, 22)
        Me.btnExtraValore.StyleController = Me.LayoutControl1
        Me.btnExtraValore.TabIndex = 22
        Me.btnExtraValore.Text = "EXTRA VALORE ORDINE"
        '
        'btnApplicaPromo
        '
        Me.btnApplicaPromo.Location = New System.Drawing.Point(209, 119)
        Me.btnApplicaPromo.Name = "btnApplicaPromo"
        Me.btnApplicaPromo.Size = New System.Drawing.Size(143, 22)
        Me.btnApplicaPromo.StyleController = Me.LayoutControl1
        Me.btnApplicaPromo.TabIndex = 21
        Me.btnApplicaPromo.Text = "APPLICA EXTRA PROMO"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(579, 119)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(117, 22)
        Me.btnAdd.StyleController = Me.LayoutControl1
        Me.btnAdd.TabIndex = 19
        Me.btnAdd.Text = "Aggiungi"
        '
        'gcOrdine
        '
        Me.gcOrdine.Location = New System.Drawing.Point(24, 145)
        Me.gcOrdine.MainView = Me.GridView1
        Me.gcOrdine.Name = "gcOrdine"
        Me.gcOrdine.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RepositoryItemSpinEdit1, Me.ribeEliminaRiga})
        Me.gcOrdine.Size = New System.Drawing.Size(979, 283)
        Me.gcOrdine.TabIndex = 17
        Me.gcOrdine.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn7, Me.GridColumn8, Me.gcPeso, Me.gcGiacenza, Me.gcPrezzoNetto, Me.gcImportoNetto, Me.gcElimina, Me.GridColumn6, Me.gcComposto, Me.GridColumn5})
        Me.GridView1.GridControl = Me.gcOrdine
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ImportoNetto", Me.gcImportoNetto, "")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn6, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "COD.ART."
        Me.GridColumn4.FieldName = "CdArt"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "CdArt", "Num.articoli {0}")})
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        Me.GridColumn4.Width = 100
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "DESCRIZIONE"
        Me.GridColumn1.FieldName = "Descrizione"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 154
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Q.TA'"
        Me.GridColumn2.FieldName = "Qta"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 79
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "PREZZO"
        Me.GridColumn3.FieldName = "Prezzo"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        Me.GridColumn3.Width = 79
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Sc. 1"
        Me.GridColumn7.ColumnEdit = Me.RepositoryItemSpinEdit1
        Me.GridColumn7.FieldName = "Sconto1"
        Me.GridColumn7.MinWidth = 45
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 5
        Me.GridColumn7.Width = 45
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.RepositoryItemSpinEdit1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.RepositoryItemSpinEdit1.Mask.EditMask = "p"
        Me.RepositoryItemSpinEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemSpinEdit1.MaxValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Sc. 2"
        Me.GridColumn8.ColumnEdit = Me.RepositoryItemSpinEdit1
        Me.GridColumn8.FieldName = "Sconto2"
        Me.GridColumn8.MinWidth = 45
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 6
        Me.GridColumn8.Width = 45
        '
        'gcPeso
        '
        Me.gcPeso.Caption = "PESO"
        Me.gcPeso.FieldName = "Peso"
        Me.gcPeso.Name = "gcPeso"
        Me.gcPeso.OptionsColumn.AllowEdit = False
        Me.gcPeso.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PesoTotale", "")})
        Me.gcPeso.Visible = True
        Me.gcPeso.VisibleIndex = 7
        Me.gcPeso.Width = 47
        '
        'gcPrezzoNetto
        '
        Me.gcPrezzoNetto.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gcPrezzoNetto.AppearanceCell.Options.UseBackColor = True
        Me.gcPrezzoNetto.Caption = "PREZZO NETTO"
        Me.gcPrezzoNetto.FieldName = "PrezzoNetto"
        Me.gcPrezzoNetto.MinWidth = 90
        Me.gcPrezzoNetto.Name = "gcPrezzoNetto"
        Me.gcPrezzoNetto.Visible = True
        Me.gcPrezzoNetto.VisibleIndex = 9
        Me.gcPrezzoNetto.Width = 90
        '
        'gcImportoNetto
        '
        Me.gcImportoNetto.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gcImportoNetto.AppearanceCell.Options.UseBackColor = True
        Me.gcImportoNetto.Caption = "IMPORTO NETTO"
        Me.gcImportoNetto.FieldName = "ImportoNetto"
        Me.gcImportoNetto.MinWidth = 130
        Me.gcImportoNetto.Name = "gcImportoNetto"
        Me.gcImportoNetto.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ImportoNetto", "TOTALE: {0}")})
        Me.gcImportoNetto.Visible = True
        Me.gcImportoNetto.VisibleIndex = 10
        Me.gcImportoNetto.Width = 136
        '
        'gcElimina
        '
        Me.gcElimina.ColumnEdit = Me.ribeEliminaRiga
        Me.gcElimina.MaxWidth = 40
        Me.gcElimina.MinWidth = 40
        Me.gcElimina.Name = "gcElimina"
        Me.gcElimina.Visible = True
        Me.gcElimina.VisibleIndex = 11
        Me.gcElimina.Width = 40
        '
        'ribeEliminaRiga
        '
        Me.ribeEliminaRiga.AutoHeight = False
        Me.ribeEliminaRiga.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Elimina", Nothing, Nothing, True)})
        Me.ribeEliminaRiga.Name = "ribeEliminaRiga"
        Me.ribeEliminaRiga.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "PROMO"
        Me.GridColumn6.FieldName = "DescrPromo"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'gcComposto
        '
        Me.gcComposto.Caption = "COMPOSTO"
        Me.gcComposto.FieldName = "Composto"
        Me.gcComposto.Name = "gcComposto"
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "NOTE"
        Me.GridColumn5.FieldName = "Note_Articolo"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, -1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.RepositoryItemImageComboBox1.SmallImages = Me.ImageList1
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "kpercentage.png")
        '
        'txtSconto2
        '
        Me.txtSconto2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSconto2.Location = New System.Drawing.Point(448, 70)
        Me.txtSconto2.Name = "txtSconto2"
        Me.txtSconto2.Properties.Mask.EditMask = "p"
        Me.txtSconto2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSconto2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSconto2.Size = New System.Drawing.Size(59, 20)
        Me.txtSconto2.StyleController = Me.LayoutControl1
        Me.txtSconto2.TabIndex = 14
        '
        'txtSconto1
        '
        Me.txtSconto1.EditValue = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.txtSconto1.Location = New System.Drawing.Point(358, 70)
        Me.txtSconto1.Name = "txtSconto1"
        Me.txtSconto1.Properties.Mask.EditMask = "p"
        Me.txtSconto1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSconto1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSconto1.Size = New System.Drawing.Size(59, 20)
        Me.txtSconto1.StyleController = Me.LayoutControl1
        Me.txtSconto1.TabIndex = 13
        '
        'txtPrezzo
        '
        Me.txtPrezzo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPrezzo.Location = New System.Drawing.Point(220, 70)
        Me.txtPrezzo.Name = "txtPrezzo"
        Me.txtPrezzo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrezzo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrezzo.Properties.Mask.EditMask = "n2"
        Me.txtPrezzo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPrezzo.Properties.ReadOnly = True
        Me.txtPrezzo.Size = New System.Drawing.Size(107, 20)
        Me.txtPrezzo.StyleController = Me.LayoutControl1
        Me.txtPrezzo.TabIndex = 12
        '
        'txtQta
        '
        Me.txtQta.EditValue = "1"
        Me.txtQta.Location = New System.Drawing.Point(49, 70)
        Me.txtQta.Name = "txtQta"
        Me.txtQta.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQta.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQta.Properties.Mask.EditMask = "n0"
        Me.txtQta.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtQta.Size = New System.Drawing.Size(59, 20)
        Me.txtQta.StyleController = Me.LayoutControl1
        Me.txtQta.TabIndex = 9
        '
        'lkpListino
        '
        Me.lkpListino.AllowDrop = True
        Me.lkpListino.Location = New System.Drawing.Point(97, 46)
        Me.lkpListino.Name = "lkpListino"
        Me.lkpListino.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkpListino.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CDART", "COD. ART."), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DESCRIZIONE", 100, "DESCRIZIONE"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UM", "UM"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PREZZO", "PREZZO", 20, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GIACENZA2", "GIACENZA", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PESO", "PESO", 20, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DESCRPROMO", "PROMO")})
        Me.lkpListino.Properties.DropDownRows = 10
        Me.lkpListino.Properties.NullText = ""
        Me.lkpListino.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.lkpListino.Size = New System.Drawing.Size(906, 20)
        Me.lkpListino.StyleController = Me.LayoutControl1
        Me.lkpListino.TabIndex = 8
        '
        'txtCitta
        '
        Me.txtCitta.Location = New System.Drawing.Point(524, 94)
        Me.txtCitta.MaxLength = 120
        Me.txtCitta.Name = "txtCitta"
        Me.txtCitta.ReadOnly = True
        Me.txtCitta.Size = New System.Drawing.Size(399, 20)
        Me.txtCitta.TabIndex = 7
        '
        'lblVettore
        '
        Me.lblVettore.Location = New System.Drawing.Point(920, 204)
        Me.lblVettore.Name = "lblVettore"
        Me.lblVettore.Size = New System.Drawing.Size(10, 20)
        Me.lblVettore.StyleController = Me.LayoutControl1
        Me.lblVettore.TabIndex = 39
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Location = New System.Drawing.Point(73, 94)
        Me.txtIndirizzo.MaxLength = 80
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.ReadOnly = True
        Me.txtIndirizzo.Size = New System.Drawing.Size(337, 20)
        Me.txtIndirizzo.TabIndex = 6
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1027, 474)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.lcgCliente
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1007, 432)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgCliente, Me.lcgArticoli})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'lcgCliente
        '
        Me.lcgCliente.CustomizationFormText = "Cliente"
        Me.lcgCliente.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.lcgCliente.ExpandOnDoubleClick = True
        Me.lcgCliente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem21, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem18, Me.LayoutControlItem7, Me.LayoutControlItem19, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem22, Me.LayoutControlItem20, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem8, Me.LayoutControlItem23, Me.EmptySpaceItem3, Me.LayoutControlItem34, Me.EmptySpaceItem4, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem15, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem46, Me.LayoutControlItem47, Me.Riferimento})
        Me.lcgCliente.Location = New System.Drawing.Point(0, 0)
        Me.lcgCliente.Name = "lcgCliente"
        Me.lcgCliente.Size = New System.Drawing.Size(983, 386)
        Me.lcgCliente.Text = "Cliente e destinazione"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblDitta
        Me.LayoutControlItem2.CustomizationFormText = "Ditta"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(31, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(392, 24)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem2.Text = "Ditta"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(23, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.lblDitta2
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(392, 24)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(4, 17)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(455, 24)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem21.Text = "LayoutControlItem21"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtIndirizzo
        Me.LayoutControlItem3.CustomizationFormText = "Indirizzo"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(390, 24)
        Me.LayoutControlItem3.Text = "Indirizzo  "
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtCitta
        Me.LayoutControlItem4.CustomizationFormText = "Città"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(474, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(429, 24)
        Me.LayoutControlItem4.Text = "Città"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(23, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtNumero
        Me.LayoutControlItem18.CustomizationFormText = "N.Ordine"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(358, 24)
        Me.LayoutControlItem18.Text = "N.Ordine"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(43, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.dtpConsegna
        Me.LayoutControlItem7.CustomizationFormText = "Spedizione"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(825, 72)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem7.Text = "Spedizione"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.lblPagamento
        Me.LayoutControlItem19.CustomizationFormText = "Pagamento"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(751, 158)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(70, 24)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(106, 24)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem19.Text = "Pagamento"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtEmailCC
        Me.LayoutControlItem25.CustomizationFormText = "Invia copia a:"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(358, 72)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(467, 24)
        Me.LayoutControlItem25.Text = "Invia copia a:"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(65, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.dtpData
        Me.LayoutControlItem26.CustomizationFormText = "Data"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(847, 24)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(136, 24)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(136, 24)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(136, 24)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem26.Text = "Data"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(23, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.lblTelefono
        Me.LayoutControlItem27.CustomizationFormText = "Telefono"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 158)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(58, 24)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem27.Text = "Telefono"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(42, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.lblVettore
        Me.LayoutControlItem22.CustomizationFormText = "Vettore"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(857, 158)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(52, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(53, 24)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem22.Text = "Vettore"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(36, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtNote
        Me.LayoutControlItem20.CustomizationFormText = "Note"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(0, 62)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(49, 62)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(983, 62)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem20.Text = "Note"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(23, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.lblDesTipoPorto
        Me.LayoutControlItem28.CustomizationFormText = "Tipo porto"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(910, 158)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(65, 24)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(73, 24)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem28.Text = "Tipo porto"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(49, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.lblDestMerce
        Me.LayoutControlItem29.CustomizationFormText = "Destinazione merce"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 182)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(109, 24)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(787, 24)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem29.Text = "Destinazione merce"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtCAP
        Me.LayoutControlItem8.CustomizationFormText = "CAP"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(390, 48)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem8.Text = "CAP"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(20, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.txtProv
        Me.LayoutControlItem23.CustomizationFormText = "Prov"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(903, 48)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(80, 24)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(80, 24)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(80, 24)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem23.Text = "Prov"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(22, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 326)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(983, 10)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.btnNext
        Me.LayoutControlItem34.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 336)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(131, 26)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(131, 26)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(983, 26)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem34.Text = "LayoutControlItem34"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextToControlDistance = 0
        Me.LayoutControlItem34.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 362)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(983, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.lblTieniNota
        Me.LayoutControlItem12.CustomizationFormText = "Tieni in nota"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(787, 182)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem12.Text = "Tieni in nota"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.lblNoteConsegna
        Me.LayoutControlItem13.CustomizationFormText = "Note spedizione"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 206)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(80, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(983, 24)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem13.Text = "Note spedizione:"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lkpDestinazioni
        Me.LayoutControlItem15.CustomizationFormText = "Destinazione merce"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 230)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(983, 24)
        Me.LayoutControlItem15.Text = "Destinazione merce"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.txtIndirizzoMerce
        Me.LayoutControlItem39.CustomizationFormText = "Indirizzo"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 278)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Padding = New DevExpress.XtraLayout.Utils.Padding(100, 2, 2, 2)
        Me.LayoutControlItem39.Size = New System.Drawing.Size(614, 24)
        Me.LayoutControlItem39.Text = "Indirizzo"
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.txtCAPMerce
        Me.LayoutControlItem40.CustomizationFormText = "CAP"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(614, 278)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(123, 24)
        Me.LayoutControlItem40.Text = "CAP"
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(20, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.txtCittaMerce
        Me.LayoutControlItem41.CustomizationFormText = "Città"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(737, 278)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(123, 24)
        Me.LayoutControlItem41.Text = "Città"
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(23, 13)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.txtProvinciaMerce
        Me.LayoutControlItem42.CustomizationFormText = "Prov"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(860, 278)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(123, 24)
        Me.LayoutControlItem42.Text = "Prov"
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(22, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.txtDescDestMerce
        Me.LayoutControlItem46.CustomizationFormText = "Descrizione"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 254)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Padding = New DevExpress.XtraLayout.Utils.Padding(100, 2, 2, 2)
        Me.LayoutControlItem46.Size = New System.Drawing.Size(983, 24)
        Me.LayoutControlItem46.Text = "Descrizione"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.SearchLookUpEditCliente
        Me.LayoutControlItem47.CustomizationFormText = "Codice cliente"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(983, 24)
        Me.LayoutControlItem47.Text = "Codice cliente"
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(66, 13)
        '
        'lcgArticoli
        '
        Me.lcgArticoli.CustomizationFormText = "Articoli"
        Me.lcgArticoli.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem14, Me.EmptySpaceItem2, Me.lciApplicaPromo, Me.lciExtraValore, Me.EmptySpaceItem1, Me.lciScontoPromo, Me.LayoutControlItem17, Me.LayoutControlItem16, Me.Giacenza, Me.LayoutControlItem30, Me.LayoutControlItem24, Me.lciPromo})
        Me.lcgArticoli.Location = New System.Drawing.Point(0, 0)
        Me.lcgArticoli.Name = "lcgArticoli"
        Me.lcgArticoli.Size = New System.Drawing.Size(983, 386)
        Me.lcgArticoli.Text = "Articoli"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lkpListino
        Me.LayoutControlItem5.CustomizationFormText = "Codice articolo"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(983, 24)
        Me.LayoutControlItem5.Text = "Codice articolo"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(70, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtQta
        Me.LayoutControlItem6.CustomizationFormText = "Q.tà"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(88, 24)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(88, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(88, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem6.Text = "Q.tà"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(22, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtPrezzo
        Me.LayoutControlItem9.CustomizationFormText = "Prezzo"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(161, 24)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(146, 24)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(146, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(146, 24)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem9.Text = "Prezzo"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(32, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtSconto1
        Me.LayoutControlItem10.CustomizationFormText = "Sc. 1"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(307, 24)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(90, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(90, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(90, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem10.Text = "Sc. 1"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(24, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtSconto2
        Me.LayoutControlItem11.CustomizationFormText = "Sc. 2"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(397, 24)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(90, 24)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(90, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(90, 24)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem11.Text = "Sc. 2"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(24, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.gcOrdine
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(983, 287)
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(561, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(422, 24)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciApplicaPromo
        '
        Me.lciApplicaPromo.Control = Me.btnApplicaPromo
        Me.lciApplicaPromo.CustomizationFormText = "LayoutControlItem13"
        Me.lciApplicaPromo.Location = New System.Drawing.Point(185, 73)
        Me.lciApplicaPromo.MaxSize = New System.Drawing.Size(147, 26)
        Me.lciApplicaPromo.MinSize = New System.Drawing.Size(147, 26)
        Me.lciApplicaPromo.Name = "lciApplicaPromo"
        Me.lciApplicaPromo.Size = New System.Drawing.Size(147, 26)
        Me.lciApplicaPromo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.lciApplicaPromo.Text = "lciApplicaPromo"
        Me.lciApplicaPromo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciApplicaPromo.TextToControlDistance = 0
        Me.lciApplicaPromo.TextVisible = False
        '
        'lciExtraValore
        '
        Me.lciExtraValore.Control = Me.btnExtraValore
        Me.lciExtraValore.CustomizationFormText = "LayoutControlItem15"
        Me.lciExtraValore.Location = New System.Drawing.Point(332, 73)
        Me.lciExtraValore.MaxSize = New System.Drawing.Size(147, 26)
        Me.lciExtraValore.MinSize = New System.Drawing.Size(147, 26)
        Me.lciExtraValore.Name = "lciExtraValore"
        Me.lciExtraValore.Size = New System.Drawing.Size(147, 26)
        Me.lciExtraValore.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.lciExtraValore.Text = "lciExtraValore"
        Me.lciExtraValore.TextSize = New System.Drawing.Size(0, 0)
        Me.lciExtraValore.TextToControlDistance = 0
        Me.lciExtraValore.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(676, 73)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(307, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciScontoPromo
        '
        Me.lciScontoPromo.Control = Me.txtScExtra
        Me.lciScontoPromo.CustomizationFormText = "Sc."
        Me.lciScontoPromo.Location = New System.Drawing.Point(479, 73)
        Me.lciScontoPromo.MaxSize = New System.Drawing.Size(76, 26)
        Me.lciScontoPromo.MinSize = New System.Drawing.Size(76, 26)
        Me.lciScontoPromo.Name = "lciScontoPromo"
        Me.lciScontoPromo.Size = New System.Drawing.Size(76, 26)
        Me.lciScontoPromo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.lciScontoPromo.Text = "Sc."
        Me.lciScontoPromo.TextSize = New System.Drawing.Size(15, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.lblDescrizione
        Me.LayoutControlItem17.CustomizationFormText = "Descrizione"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(62, 17)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(468, 25)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem17.Text = "Descriz."
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(38, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.btnAdd
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(555, 73)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(121, 26)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(121, 26)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(121, 26)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'Giacenza
        '
        Me.Giacenza.Control = Me.lblGiacenza
        Me.Giacenza.CustomizationFormText = "Giacenza :"
        Me.Giacenza.Location = New System.Drawing.Point(468, 48)
        Me.Giacenza.MinSize = New System.Drawing.Size(58, 17)
        Me.Giacenza.Name = "Giacenza"
        Me.Giacenza.Size = New System.Drawing.Size(515, 25)
        Me.Giacenza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.Giacenza.Text = "Giacenza :"
        Me.Giacenza.TextSize = New System.Drawing.Size(50, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.txtUM
        Me.LayoutControlItem30.CustomizationFormText = "UM"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(88, 24)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(73, 24)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(73, 24)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(73, 24)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem30.Text = "UM"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(15, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.lblPromo
        Me.LayoutControlItem24.CustomizationFormText = "Promo"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(487, 24)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(74, 24)
        Me.LayoutControlItem24.Text = "Promo"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(30, 13)
        '
        'lciPromo
        '
        Me.lciPromo.Control = Me.lkpPromo
        Me.lciPromo.CustomizationFormText = "Promo"
        Me.lciPromo.Location = New System.Drawing.Point(0, 73)
        Me.lciPromo.MaxSize = New System.Drawing.Size(185, 26)
        Me.lciPromo.MinSize = New System.Drawing.Size(185, 26)
        Me.lciPromo.Name = "lciPromo"
        Me.lciPromo.Size = New System.Drawing.Size(185, 26)
        Me.lciPromo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.lciPromo.Text = "Promo"
        Me.lciPromo.TextSize = New System.Drawing.Size(30, 13)
        '
        'bwClienti
        '
        Me.bwClienti.WorkerSupportsCancellation = True
        '
        'bwArticoli
        '
        Me.bwArticoli.WorkerSupportsCancellation = True
        '
        'bwPromo
        '
        Me.bwPromo.WorkerSupportsCancellation = True
        '
        'bwDestinazioni
        '
        Me.bwDestinazioni.WorkerSupportsCancellation = True
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.txtIndirizzo
        Me.LayoutControlItem31.CustomizationFormText = "Indirizzo"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem31.Name = "LayoutControlItem3"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(349, 24)
        Me.LayoutControlItem31.Text = "Indirizzo"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem31.TextToControlDistance = 5
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.txtCAP
        Me.LayoutControlItem32.CustomizationFormText = "CAP"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(349, 48)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem32.Name = "LayoutControlItem8"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem32.Text = "CAP"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(20, 13)
        Me.LayoutControlItem32.TextToControlDistance = 5
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.txtCitta
        Me.LayoutControlItem33.CustomizationFormText = "Città"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(433, 48)
        Me.LayoutControlItem33.Name = "LayoutControlItem4"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(355, 24)
        Me.LayoutControlItem33.Text = "Città"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(23, 13)
        Me.LayoutControlItem33.TextToControlDistance = 5
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.txtProv
        Me.LayoutControlItem35.CustomizationFormText = "Prov"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(788, 48)
        Me.LayoutControlItem35.MaxSize = New System.Drawing.Size(80, 24)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(80, 24)
        Me.LayoutControlItem35.Name = "LayoutControlItem23"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(80, 24)
        Me.LayoutControlItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem35.Text = "Prov"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(22, 13)
        Me.LayoutControlItem35.TextToControlDistance = 5
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.txtIndirizzo
        Me.LayoutControlItem36.CustomizationFormText = "Indirizzo"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem36.Name = "LayoutControlItem3"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(349, 24)
        Me.LayoutControlItem36.Text = "Indirizzo"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem36.TextToControlDistance = 5
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.txtIndirizzo
        Me.LayoutControlItem37.CustomizationFormText = "Indirizzo"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem37.Name = "LayoutControlItem3"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(349, 24)
        Me.LayoutControlItem37.Text = "Indirizzo"
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem37.TextToControlDistance = 5
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.txtIndirizzo
        Me.LayoutControlItem38.CustomizationFormText = "Indirizzo"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem38.Name = "LayoutControlItem3"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(349, 24)
        Me.LayoutControlItem38.Text = "Indirizzo"
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem38.TextToControlDistance = 5
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.lblVettore
        Me.LayoutControlItem43.CustomizationFormText = "Vettore"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(522, 158)
        Me.LayoutControlItem43.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem43.MinSize = New System.Drawing.Size(52, 24)
        Me.LayoutControlItem43.Name = "LayoutControlItem22"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(151, 24)
        Me.LayoutControlItem43.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem43.Text = "Vettore"
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(36, 13)
        Me.LayoutControlItem43.TextToControlDistance = 5
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.lblVettore
        Me.LayoutControlItem44.CustomizationFormText = "Vettore"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(522, 158)
        Me.LayoutControlItem44.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem44.MinSize = New System.Drawing.Size(52, 24)
        Me.LayoutControlItem44.Name = "LayoutControlItem22"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(151, 24)
        Me.LayoutControlItem44.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem44.Text = "Vettore"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(36, 13)
        Me.LayoutControlItem44.TextToControlDistance = 5
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.lblVettore
        Me.LayoutControlItem45.CustomizationFormText = "Vettore"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(522, 158)
        Me.LayoutControlItem45.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem45.MinSize = New System.Drawing.Size(52, 24)
        Me.LayoutControlItem45.Name = "LayoutControlItem22"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(151, 24)
        Me.LayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem45.Text = "Vettore"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(36, 13)
        Me.LayoutControlItem45.TextToControlDistance = 5
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.lblVettore
        Me.LayoutControlItem48.CustomizationFormText = "Vettore"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(522, 158)
        Me.LayoutControlItem48.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem48.MinSize = New System.Drawing.Size(52, 24)
        Me.LayoutControlItem48.Name = "LayoutControlItem22"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(151, 24)
        Me.LayoutControlItem48.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem48.Text = "Vettore"
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(36, 13)
        Me.LayoutControlItem48.TextToControlDistance = 5
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.lblVettore
        Me.LayoutControlItem49.CustomizationFormText = "Vettore"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(522, 158)
        Me.LayoutControlItem49.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem49.MinSize = New System.Drawing.Size(52, 24)
        Me.LayoutControlItem49.Name = "LayoutControlItem22"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(151, 24)
        Me.LayoutControlItem49.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem49.Text = "Vettore"
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(36, 13)
        Me.LayoutControlItem49.TextToControlDistance = 5
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.txtIndirizzoMerce
        Me.LayoutControlItem50.CustomizationFormText = "Indirizzo"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 254)
        Me.LayoutControlItem50.Name = "LayoutControlItem39"
        Me.LayoutControlItem50.Padding = New DevExpress.XtraLayout.Utils.Padding(100, 2, 2, 2)
        Me.LayoutControlItem50.Size = New System.Drawing.Size(434, 24)
        Me.LayoutControlItem50.Text = "Indirizzo"
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem50.TextToControlDistance = 5
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.lblVettore
        Me.LayoutControlItem51.CustomizationFormText = "Vettore"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(522, 158)
        Me.LayoutControlItem51.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem51.MinSize = New System.Drawing.Size(52, 24)
        Me.LayoutControlItem51.Name = "LayoutControlItem22"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(151, 24)
        Me.LayoutControlItem51.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.SupportHorzAlignment
        Me.LayoutControlItem51.Text = "Vettore"
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(36, 13)
        Me.LayoutControlItem51.TextToControlDistance = 5
        '
        'ZoomTrackBarControl1
        '
        Me.ZoomTrackBarControl1.Location = New System.Drawing.Point(111, 444)
        Me.ZoomTrackBarControl1.MenuManager = Me.RibbonControl1
        Me.ZoomTrackBarControl1.Name = "ZoomTrackBarControl1"
        Me.ZoomTrackBarControl1.Properties.Middle = 5
        Me.ZoomTrackBarControl1.Properties.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        Me.ZoomTrackBarControl1.Size = New System.Drawing.Size(904, 23)
        Me.ZoomTrackBarControl1.StyleController = Me.LayoutControl1
        Me.ZoomTrackBarControl1.TabIndex = 64
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ZoomTrackBarControl1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 432)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1007, 22)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(96, 13)
        '
        'txtRiferimentoDestMerce
        '
        Me.txtRiferimentoDestMerce.Location = New System.Drawing.Point(180, 348)
        Me.txtRiferimentoDestMerce.Name = "txtRiferimentoDestMerce"
        Me.txtRiferimentoDestMerce.Size = New System.Drawing.Size(823, 20)
        Me.txtRiferimentoDestMerce.TabIndex = 66
        '
        'Riferimento
        '
        Me.Riferimento.Control = Me.txtRiferimentoDestMerce
        Me.Riferimento.CustomizationFormText = "Riferimento"
        Me.Riferimento.Location = New System.Drawing.Point(0, 302)
        Me.Riferimento.Name = "Riferimento"
        Me.Riferimento.Padding = New DevExpress.XtraLayout.Utils.Padding(100, 2, 2, 2)
        Me.Riferimento.Size = New System.Drawing.Size(983, 24)
        Me.Riferimento.Text = "Riferimento"
        Me.Riferimento.TextSize = New System.Drawing.Size(55, 13)
        '
        'ordineForm
        '
        Me.AcceptButton = Me.btnAdd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1044, 574)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "ordineForm"
        Me.Text = "Nuovo ordine"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.SearchLookUpEditCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ic16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ic32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpDestinazioni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpPromo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCAP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpConsegna.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpConsegna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtScExtra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcOrdine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ribeEliminaRiga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSconto2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSconto1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrezzo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpListino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciApplicaPromo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciExtraValore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciScontoPromo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Giacenza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPromo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoomTrackBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoomTrackBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Riferimento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
