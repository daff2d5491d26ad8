Partial Class EditOrdineForm
    Inherits Prinevik.TemplateForm20

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOrdineForm))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.Giacenza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtProvinciaMerce = New System.Windows.Forms.TextBox()
        Me.txtCittaMerce = New System.Windows.Forms.TextBox()
        Me.txtCAPMerce = New System.Windows.Forms.TextBox()
        Me.txtIndirizzoMerce = New System.Windows.Forms.TextBox()
        Me.txtDescDestMerce = New System.Windows.Forms.TextBox()
        Me.lkpDestinazioni = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblNoteConsegna = New DevExpress.XtraEditors.LabelControl()
        Me.lblTieniNota = New DevExpress.XtraEditors.LabelControl()
        Me.lblData = New DevExpress.XtraEditors.LabelControl()
        Me.lblCodice = New DevExpress.XtraEditors.LabelControl()
        Me.btnNext = New DevExpress.XtraEditors.SimpleButton()
        Me.lkpPromo = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblPromo = New DevExpress.XtraEditors.LabelControl()
        Me.txtProv = New DevExpress.XtraEditors.TextEdit()
        Me.txtCAP = New DevExpress.XtraEditors.TextEdit()
        Me.txtUM = New DevExpress.XtraEditors.TextEdit()
        Me.lblDestMerce = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesTipoPorto = New DevExpress.XtraEditors.LabelControl()
        Me.lblTelefono = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmailCC = New System.Windows.Forms.TextBox()
        Me.lblVettore = New DevExpress.XtraEditors.LabelControl()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.lblPagamento = New DevExpress.XtraEditors.LabelControl()
        Me.dtpConsegna = New DevExpress.XtraEditors.DateEdit()
        Me.lblDescrizione = New DevExpress.XtraEditors.LabelControl()
        Me.txtScExtra = New DevExpress.XtraEditors.TextEdit()
        Me.lblGiacenza = New DevExpress.XtraEditors.LabelControl()
        Me.lblDitta2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDitta = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumero = New System.Windows.Forms.TextBox()
        Me.txtCitta = New System.Windows.Forms.TextBox()
        Me.txtIndirizzo = New System.Windows.Forms.TextBox()
        Me.btnExtraValore = New DevExpress.XtraEditors.SimpleButton()
        Me.btnApplicaPromo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.gcOrdine = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPrezzoNetto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcImportoNetto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcElimina = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ribeEliminaRiga = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcComposto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.txtSconto2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSconto1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrezzo = New DevExpress.XtraEditors.TextEdit()
        Me.txtQta = New DevExpress.XtraEditors.TextEdit()
        Me.lkpListino = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.lcgArticoli = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciApplicaPromo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciExtraValore = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciScontoPromo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPromo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layGiacenza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgCliente = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.bwArticoli = New System.ComponentModel.BackgroundWorker()
        Me.bwPromo = New System.ComponentModel.BackgroundWorker()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ic16 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.bbiSalva = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiChiudi = New DevExpress.XtraBars.BarButtonItem()
        Me.ic32 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bwDestinazioni = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Giacenza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.lkpDestinazioni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lkpPromo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCAP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPromo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGiacenza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ic16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ic32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Giacenza
        '
        Me.Giacenza.CustomizationFormText = "Giacenza :"
        Me.Giacenza.Location = New System.Drawing.Point(732, 48)
        Me.Giacenza.MaxSize = New System.Drawing.Size(136, 26)
        Me.Giacenza.MinSize = New System.Drawing.Size(136, 26)
        Me.Giacenza.Name = "Giacenza"
        Me.Giacenza.Size = New System.Drawing.Size(136, 26)
        Me.Giacenza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Giacenza.Text = "Giacenza :"
        Me.Giacenza.TextSize = New System.Drawing.Size(50, 13)
        Me.Giacenza.TextToControlDistance = 5
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.txtProvinciaMerce)
        Me.LayoutControl1.Controls.Add(Me.txtCittaMerce)
        Me.LayoutControl1.Controls.Add(Me.txtCAPMerce)
        Me.LayoutControl1.Controls.Add(Me.txtIndirizzoMerce)
        Me.LayoutControl1.Controls.Add(Me.txtDescDestMerce)
        Me.LayoutControl1.Controls.Add(Me.lkpDestinazioni)
        Me.LayoutControl1.Controls.Add(Me.lblNoteConsegna)
        Me.LayoutControl1.Controls.Add(Me.lblTieniNota)
        Me.LayoutControl1.Controls.Add(Me.lblData)
        Me.LayoutControl1.Controls.Add(Me.lblCodice)
        Me.LayoutControl1.Controls.Add(Me.btnNext)
        Me.LayoutControl1.Controls.Add(Me.lkpPromo)
        Me.LayoutControl1.Controls.Add(Me.lblPromo)
        Me.LayoutControl1.Controls.Add(Me.txtProv)
        Me.LayoutControl1.Controls.Add(Me.txtCAP)
        Me.LayoutControl1.Controls.Add(Me.txtUM)
        Me.LayoutControl1.Controls.Add(Me.lblDestMerce)
        Me.LayoutControl1.Controls.Add(Me.lblDesTipoPorto)
        Me.LayoutControl1.Controls.Add(Me.lblTelefono)
        Me.LayoutControl1.Controls.Add(Me.txtEmailCC)
        Me.LayoutControl1.Controls.Add(Me.lblVettore)
        Me.LayoutControl1.Controls.Add(Me.txtNote)
        Me.LayoutControl1.Controls.Add(Me.lblPagamento)
        Me.LayoutControl1.Controls.Add(Me.dtpConsegna)
        Me.LayoutControl1.Controls.Add(Me.lblDescrizione)
        Me.LayoutControl1.Controls.Add(Me.txtScExtra)
        Me.LayoutControl1.Controls.Add(Me.lblGiacenza)
        Me.LayoutControl1.Controls.Add(Me.lblDitta2)
        Me.LayoutControl1.Controls.Add(Me.lblDitta)
        Me.LayoutControl1.Controls.Add(Me.txtNumero)
        Me.LayoutControl1.Controls.Add(Me.txtCitta)
        Me.LayoutControl1.Controls.Add(Me.txtIndirizzo)
        Me.LayoutControl1.Controls.Add(Me.btnExtraValore)
        Me.LayoutControl1.Controls.Add(Me.btnApplicaPromo)
        Me.LayoutControl1.Controls.Add(Me.btnAdd)
        Me.LayoutControl1.Controls.Add(Me.gcOrdine)
        Me.LayoutControl1.Controls.Add(Me.txtSconto2)
        Me.LayoutControl1.Controls.Add(Me.txtSconto1)
        Me.LayoutControl1.Controls.Add(Me.txtPrezzo)
        Me.LayoutControl1.Controls.Add(Me.txtQta)
        Me.LayoutControl1.Controls.Add(Me.lkpListino)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 142)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AutoSize
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(912, 475)
        Me.LayoutControl1.TabIndex = 3
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtProvinciaMerce
        '
        Me.txtProvinciaMerce.Location = New System.Drawing.Point(760, 310)
        Me.txtProvinciaMerce.Name = "txtProvinciaMerce"
        Me.txtProvinciaMerce.Size = New System.Drawing.Size(128, 20)
        Me.txtProvinciaMerce.TabIndex = 64
        '
        'txtCittaMerce
        '
        Me.txtCittaMerce.Location = New System.Drawing.Point(604, 310)
        Me.txtCittaMerce.Name = "txtCittaMerce"
        Me.txtCittaMerce.Size = New System.Drawing.Size(127, 20)
        Me.txtCittaMerce.TabIndex = 63
        '
        'txtCAPMerce
        '
        Me.txtCAPMerce.Location = New System.Drawing.Point(481, 310)
        Me.txtCAPMerce.Name = "txtCAPMerce"
        Me.txtCAPMerce.Size = New System.Drawing.Size(93, 20)
        Me.txtCAPMerce.TabIndex = 62
        '
        'txtIndirizzoMerce
        '
        Me.txtIndirizzoMerce.Location = New System.Drawing.Point(133, 310)
        Me.txtIndirizzoMerce.Name = "txtIndirizzoMerce"
        Me.txtIndirizzoMerce.Size = New System.Drawing.Size(321, 20)
        Me.txtIndirizzoMerce.TabIndex = 61
        '
        'txtDescDestMerce
        '
        Me.txtDescDestMerce.Location = New System.Drawing.Point(149, 286)
        Me.txtDescDestMerce.Name = "txtDescDestMerce"
        Me.txtDescDestMerce.Size = New System.Drawing.Size(739, 20)
        Me.txtDescDestMerce.TabIndex = 60
        '
        'lkpDestinazioni
        '
        Me.lkpDestinazioni.Location = New System.Drawing.Point(92, 262)
        Me.lkpDestinazioni.Name = "lkpDestinazioni"
        Me.lkpDestinazioni.Properties.AutoSearchColumnIndex = 1
        Me.lkpDestinazioni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkpDestinazioni.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DESCRIZIONE", 100, "DESCRIZIONE"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NUMDEST", "NUMDEST", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.lkpDestinazioni.Properties.NullText = "[Seleziona una destinazione]"
        Me.lkpDestinazioni.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.lkpDestinazioni.Size = New System.Drawing.Size(796, 20)
        Me.lkpDestinazioni.StyleController = Me.LayoutControl1
        Me.lkpDestinazioni.TabIndex = 6
        '
        'lblNoteConsegna
        '
        Me.lblNoteConsegna.Location = New System.Drawing.Point(107, 238)
        Me.lblNoteConsegna.Name = "lblNoteConsegna"
        Me.lblNoteConsegna.Size = New System.Drawing.Size(781, 20)
        Me.lblNoteConsegna.StyleController = Me.LayoutControl1
        Me.lblNoteConsegna.TabIndex = 59
        '
        'lblTieniNota
        '
        Me.lblTieniNota.Location = New System.Drawing.Point(758, 214)
        Me.lblTieniNota.Name = "lblTieniNota"
        Me.lblTieniNota.Size = New System.Drawing.Size(130, 20)
        Me.lblTieniNota.StyleController = Me.LayoutControl1
        Me.lblTieniNota.TabIndex = 58
        '
        'lblData
        '
        Me.lblData.Location = New System.Drawing.Point(616, 63)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(272, 13)
        Me.lblData.StyleController = Me.LayoutControl1
        Me.lblData.TabIndex = 57
        '
        'lblCodice
        '
        Me.lblCodice.Location = New System.Drawing.Point(100, 46)
        Me.lblCodice.Name = "lblCodice"
        Me.lblCodice.Size = New System.Drawing.Size(788, 13)
        Me.lblCodice.StyleController = Me.LayoutControl1
        Me.lblCodice.TabIndex = 56
        '
        'btnNext
        '
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(761, 429)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(127, 22)
        Me.btnNext.StyleController = Me.LayoutControl1
        Me.btnNext.TabIndex = 55
        Me.btnNext.Text = "Passa agli articoli"
        '
        'lkpPromo
        '
        Me.lkpPromo.Location = New System.Drawing.Point(57, 111)
        Me.lkpPromo.Name = "lkpPromo"
        Me.lkpPromo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkpPromo.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DESCRIZIONE", "PROMO"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PROMOMIN", "MIN", 20, DevExpress.Utils.FormatType.Custom, "#.00", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PROMOMAX", "MAX", 20, DevExpress.Utils.FormatType.Custom, "#.00", True, DevExpress.Utils.HorzAlignment.Default)})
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
        Me.txtProv.Location = New System.Drawing.Point(837, 80)
        Me.txtProv.Name = "txtProv"
        Me.txtProv.Properties.ReadOnly = True
        Me.txtProv.Size = New System.Drawing.Size(51, 20)
        Me.txtProv.StyleController = Me.LayoutControl1
        Me.txtProv.TabIndex = 49
        '
        'txtCAP
        '
        Me.txtCAP.Location = New System.Drawing.Point(396, 80)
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
        Me.lblDestMerce.Location = New System.Drawing.Point(120, 214)
        Me.lblDestMerce.Name = "lblDestMerce"
        Me.lblDestMerce.Size = New System.Drawing.Size(573, 20)
        Me.lblDestMerce.StyleController = Me.LayoutControl1
        Me.lblDestMerce.TabIndex = 46
        '
        'lblDesTipoPorto
        '
        Me.lblDesTipoPorto.Location = New System.Drawing.Point(749, 190)
        Me.lblDesTipoPorto.Name = "lblDesTipoPorto"
        Me.lblDesTipoPorto.Size = New System.Drawing.Size(139, 20)
        Me.lblDesTipoPorto.StyleController = Me.LayoutControl1
        Me.lblDesTipoPorto.TabIndex = 45
        '
        'lblTelefono
        '
        Me.lblTelefono.Location = New System.Drawing.Point(69, 190)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.Size = New System.Drawing.Size(174, 20)
        Me.lblTelefono.StyleController = Me.LayoutControl1
        Me.lblTelefono.TabIndex = 43
        '
        'txtEmailCC
        '
        Me.txtEmailCC.Location = New System.Drawing.Point(412, 104)
        Me.txtEmailCC.MaxLength = 200
        Me.txtEmailCC.Name = "txtEmailCC"
        Me.txtEmailCC.Size = New System.Drawing.Size(318, 20)
        Me.txtEmailCC.TabIndex = 40
        '
        'lblVettore
        '
        Me.lblVettore.Location = New System.Drawing.Point(585, 190)
        Me.lblVettore.Name = "lblVettore"
        Me.lblVettore.Size = New System.Drawing.Size(108, 20)
        Me.lblVettore.StyleController = Me.LayoutControl1
        Me.lblVettore.TabIndex = 39
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(50, 128)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Properties.MaxLength = 255
        Me.txtNote.Size = New System.Drawing.Size(838, 58)
        Me.txtNote.StyleController = Me.LayoutControl1
        Me.txtNote.TabIndex = 44
        '
        'lblPagamento
        '
        Me.lblPagamento.Location = New System.Drawing.Point(304, 190)
        Me.lblPagamento.Name = "lblPagamento"
        Me.lblPagamento.Size = New System.Drawing.Size(238, 20)
        Me.lblPagamento.StyleController = Me.LayoutControl1
        Me.lblPagamento.TabIndex = 38
        '
        'dtpConsegna
        '
        Me.dtpConsegna.EditValue = Nothing
        Me.dtpConsegna.Location = New System.Drawing.Point(788, 104)
        Me.dtpConsegna.Name = "dtpConsegna"
        Me.dtpConsegna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpConsegna.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpConsegna.Size = New System.Drawing.Size(100, 20)
        Me.dtpConsegna.StyleController = Me.LayoutControl1
        Me.dtpConsegna.TabIndex = 37
        '
        'lblDescrizione
        '
        Me.lblDescrizione.Location = New System.Drawing.Point(81, 94)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(452, 13)
        Me.lblDescrizione.StyleController = Me.LayoutControl1
        Me.lblDescrizione.TabIndex = 36
        '
        'txtScExtra
        '
        Me.txtScExtra.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtScExtra.Location = New System.Drawing.Point(521, 111)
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
        Me.lblGiacenza.Location = New System.Drawing.Point(590, 94)
        Me.lblGiacenza.Name = "lblGiacenza"
        Me.lblGiacenza.Size = New System.Drawing.Size(298, 13)
        Me.lblGiacenza.StyleController = Me.LayoutControl1
        Me.lblGiacenza.TabIndex = 34
        '
        'lblDitta2
        '
        Me.lblDitta2.Location = New System.Drawing.Point(374, 63)
        Me.lblDitta2.Name = "lblDitta2"
        Me.lblDitta2.Size = New System.Drawing.Size(208, 13)
        Me.lblDitta2.StyleController = Me.LayoutControl1
        Me.lblDitta2.TabIndex = 31
        '
        'lblDitta
        '
        Me.lblDitta.Location = New System.Drawing.Point(50, 63)
        Me.lblDitta.Name = "lblDitta"
        Me.lblDitta.Size = New System.Drawing.Size(320, 13)
        Me.lblDitta.StyleController = Me.LayoutControl1
        Me.lblDitta.TabIndex = 30
        '
        'txtNumero
        '
        Me.txtNumero.Location = New System.Drawing.Point(70, 104)
        Me.txtNumero.MaxLength = 50
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(270, 20)
        Me.txtNumero.TabIndex = 24
        '
        'txtCitta
        '
        Me.txtCitta.Location = New System.Drawing.Point(483, 80)
        Me.txtCitta.MaxLength = 120
        Me.txtCitta.Name = "txtCitta"
        Me.txtCitta.ReadOnly = True
        Me.txtCitta.Size = New System.Drawing.Size(325, 20)
        Me.txtCitta.TabIndex = 7
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Location = New System.Drawing.Point(67, 80)
        Me.txtIndirizzo.MaxLength = 80
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.ReadOnly = True
        Me.txtIndirizzo.Size = New System.Drawing.Size(302, 20)
        Me.txtIndirizzo.TabIndex = 6
        '
        'btnExtraValore
        '
        Me.btnExtraValore.Location = New System.Drawing.Point(356, 111)
        Me.btnExtraValore.Name = "btnExtraValore"
        Me.btnExtraValore.Size = New System.Drawing.Size(143, 22)
        Me.btnExtraValore.StyleController = Me.LayoutControl1
        Me.btnExtraValore.TabIndex = 22
        Me.btnExtraValore.Text = "EXTRA VALORE ORDINE"
        '
        'btnApplicaPromo
        '
        Me.btnApplicaPromo.Location = New System.Drawing.Point(209, 111)
        Me.btnApplicaPromo.Name = "btnApplicaPromo"
        Me.btnApplicaPromo.Size = New System.Drawing.Size(143, 22)
        Me.btnApplicaPromo.StyleController = Me.LayoutControl1
        Me.btnApplicaPromo.TabIndex = 21
        Me.btnApplicaPromo.Text = "APPLICA EXTRA PROMO"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(579, 111)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(117, 22)
        Me.btnAdd.StyleController = Me.LayoutControl1
        Me.btnAdd.TabIndex = 19
        Me.btnAdd.Text = "Aggiungi"
        '
        'gcOrdine
        '
        Me.gcOrdine.Location = New System.Drawing.Point(24, 137)
        Me.gcOrdine.MainView = Me.GridView1
        Me.gcOrdine.Name = "gcOrdine"
        Me.gcOrdine.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RepositoryItemSpinEdit1, Me.ribeEliminaRiga})
        Me.gcOrdine.Size = New System.Drawing.Size(864, 314)
        Me.gcOrdine.TabIndex = 17
        Me.gcOrdine.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn1, Me.GridColumn2, Me.GridColumn10, Me.GridColumn3, Me.GridColumn7, Me.GridColumn8, Me.GridColumn5, Me.GridColumn9, Me.gcPrezzoNetto, Me.gcImportoNetto, Me.gcElimina, Me.GridColumn6, Me.gcComposto})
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
        Me.GridColumn4.Width = 78
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "DESCRIZIONE"
        Me.GridColumn1.FieldName = "Descrizione"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 182
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Q.TA'"
        Me.GridColumn2.FieldName = "Qta"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 94
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "NOTE"
        Me.GridColumn10.FieldName = "Note_Articolo"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 3
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "PREZZO"
        Me.GridColumn3.FieldName = "Prezzo"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        Me.GridColumn3.Width = 94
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
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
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
        'GridColumn5
        '
        Me.GridColumn5.Caption = "PESO"
        Me.GridColumn5.FieldName = "Peso"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PesoTotale", "")})
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 7
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn9.Caption = "GIAC."
        Me.GridColumn9.FieldName = "GiacenzaDisplay"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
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
        Me.gcImportoNetto.Width = 130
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
        Me.ribeEliminaRiga.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Elimina", Nothing, Nothing, True)})
        Me.ribeEliminaRiga.Name = "ribeEliminaRiga"
        Me.ribeEliminaRiga.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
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
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, -1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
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
        Me.lkpListino.Location = New System.Drawing.Point(97, 46)
        Me.lkpListino.Name = "lkpListino"
        Me.lkpListino.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lkpListino.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CDART", "COD. ART."), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DESCRIZIONE", 100, "DESCRIZIONE"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UM", "UM"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PREZZO", "PREZZO", 20, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GIACENZA2", "GIACENZA", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PESO", "PESO", 20, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DESCRPROMO", "PROMO")})
        Me.lkpListino.Properties.DropDownRows = 10
        Me.lkpListino.Properties.NullText = ""
        Me.lkpListino.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.lkpListino.Size = New System.Drawing.Size(791, 20)
        Me.lkpListino.StyleController = Me.LayoutControl1
        Me.lkpListino.TabIndex = 8
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(912, 475)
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
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(892, 455)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgCliente, Me.lcgArticoli})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'lcgArticoli
        '
        Me.lcgArticoli.CustomizationFormText = "Articoli"
        Me.lcgArticoli.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem14, Me.EmptySpaceItem2, Me.lciApplicaPromo, Me.lciExtraValore, Me.EmptySpaceItem1, Me.lciScontoPromo, Me.LayoutControlItem16, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.lciPromo, Me.LayoutControlItem17, Me.layGiacenza})
        Me.lcgArticoli.Location = New System.Drawing.Point(0, 0)
        Me.lcgArticoli.Name = "lcgArticoli"
        Me.lcgArticoli.Size = New System.Drawing.Size(868, 409)
        Me.lcgArticoli.Text = "Articoli"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lkpListino
        Me.LayoutControlItem5.CustomizationFormText = "Codice articolo"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(868, 24)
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
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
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
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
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
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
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
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Sc. 2"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(24, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.gcOrdine
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 91)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(868, 318)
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
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(307, 24)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciApplicaPromo
        '
        Me.lciApplicaPromo.Control = Me.btnApplicaPromo
        Me.lciApplicaPromo.CustomizationFormText = "LayoutControlItem13"
        Me.lciApplicaPromo.Location = New System.Drawing.Point(185, 65)
        Me.lciApplicaPromo.MaxSize = New System.Drawing.Size(147, 26)
        Me.lciApplicaPromo.MinSize = New System.Drawing.Size(147, 26)
        Me.lciApplicaPromo.Name = "lciApplicaPromo"
        Me.lciApplicaPromo.Size = New System.Drawing.Size(147, 26)
        Me.lciApplicaPromo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciApplicaPromo.Text = "lciApplicaPromo"
        Me.lciApplicaPromo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciApplicaPromo.TextToControlDistance = 0
        Me.lciApplicaPromo.TextVisible = False
        '
        'lciExtraValore
        '
        Me.lciExtraValore.Control = Me.btnExtraValore
        Me.lciExtraValore.CustomizationFormText = "LayoutControlItem15"
        Me.lciExtraValore.Location = New System.Drawing.Point(332, 65)
        Me.lciExtraValore.MaxSize = New System.Drawing.Size(147, 26)
        Me.lciExtraValore.MinSize = New System.Drawing.Size(147, 26)
        Me.lciExtraValore.Name = "lciExtraValore"
        Me.lciExtraValore.Size = New System.Drawing.Size(147, 26)
        Me.lciExtraValore.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciExtraValore.Text = "lciExtraValore"
        Me.lciExtraValore.TextSize = New System.Drawing.Size(0, 0)
        Me.lciExtraValore.TextToControlDistance = 0
        Me.lciExtraValore.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(676, 65)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(192, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciScontoPromo
        '
        Me.lciScontoPromo.Control = Me.txtScExtra
        Me.lciScontoPromo.CustomizationFormText = "Sc."
        Me.lciScontoPromo.Location = New System.Drawing.Point(479, 65)
        Me.lciScontoPromo.MaxSize = New System.Drawing.Size(76, 26)
        Me.lciScontoPromo.MinSize = New System.Drawing.Size(76, 26)
        Me.lciScontoPromo.Name = "lciScontoPromo"
        Me.lciScontoPromo.Size = New System.Drawing.Size(76, 26)
        Me.lciScontoPromo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciScontoPromo.Text = "Sc."
        Me.lciScontoPromo.TextSize = New System.Drawing.Size(15, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.btnAdd
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(555, 65)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(121, 26)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(121, 26)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(121, 26)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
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
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "UM"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(15, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.lblPromo
        Me.LayoutControlItem31.CustomizationFormText = "Promo"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(487, 24)
        Me.LayoutControlItem31.Name = "LayoutControlItem24"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(74, 24)
        Me.LayoutControlItem31.Text = "Promo"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(30, 13)
        '
        'lciPromo
        '
        Me.lciPromo.Control = Me.lkpPromo
        Me.lciPromo.CustomizationFormText = "Promo"
        Me.lciPromo.Location = New System.Drawing.Point(0, 65)
        Me.lciPromo.MaxSize = New System.Drawing.Size(185, 26)
        Me.lciPromo.MinSize = New System.Drawing.Size(185, 26)
        Me.lciPromo.Name = "lciPromo"
        Me.lciPromo.Size = New System.Drawing.Size(185, 26)
        Me.lciPromo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPromo.Text = "Promo"
        Me.lciPromo.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.lblDescrizione
        Me.LayoutControlItem17.CustomizationFormText = "Descrizione"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(61, 17)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(513, 17)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Descrizione"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(54, 13)
        '
        'layGiacenza
        '
        Me.layGiacenza.Control = Me.lblGiacenza
        Me.layGiacenza.CustomizationFormText = "Giacenza"
        Me.layGiacenza.Location = New System.Drawing.Point(513, 48)
        Me.layGiacenza.MinSize = New System.Drawing.Size(57, 17)
        Me.layGiacenza.Name = "layGiacenza"
        Me.layGiacenza.Size = New System.Drawing.Size(355, 17)
        Me.layGiacenza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layGiacenza.Text = "Giacenza :"
        Me.layGiacenza.TextSize = New System.Drawing.Size(50, 13)
        '
        'lcgCliente
        '
        Me.lcgCliente.CustomizationFormText = "Cliente"
        Me.lcgCliente.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.lcgCliente.ExpandOnDoubleClick = True
        Me.lcgCliente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem21, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem18, Me.LayoutControlItem7, Me.LayoutControlItem19, Me.LayoutControlItem25, Me.LayoutControlItem27, Me.LayoutControlItem22, Me.LayoutControlItem20, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem8, Me.LayoutControlItem23, Me.EmptySpaceItem3, Me.LayoutControlItem34, Me.EmptySpaceItem4, Me.LayoutControlItem33, Me.LayoutControlItem1, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem15, Me.LayoutControlItem24, Me.LayoutControlItem26, Me.LayoutControlItem32, Me.LayoutControlItem35, Me.LayoutControlItem36})
        Me.lcgCliente.Location = New System.Drawing.Point(0, 0)
        Me.lcgCliente.Name = "lcgCliente"
        Me.lcgCliente.Size = New System.Drawing.Size(868, 409)
        Me.lcgCliente.Text = "Cliente e destinazione"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblDitta
        Me.LayoutControlItem2.CustomizationFormText = "Ditta"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(350, 17)
        Me.LayoutControlItem2.Text = "Ditta"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(23, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.lblDitta2
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(350, 17)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(212, 17)
        Me.LayoutControlItem21.Text = "LayoutControlItem21"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtIndirizzo
        Me.LayoutControlItem3.CustomizationFormText = "Indirizzo"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(349, 24)
        Me.LayoutControlItem3.Text = "Indirizzo"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtCitta
        Me.LayoutControlItem4.CustomizationFormText = "Città"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(433, 34)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(355, 24)
        Me.LayoutControlItem4.Text = "Città"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(23, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtNumero
        Me.LayoutControlItem18.CustomizationFormText = "N.Ordine"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(320, 24)
        Me.LayoutControlItem18.Text = "N.Ordine"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(43, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.dtpConsegna
        Me.LayoutControlItem7.CustomizationFormText = "Spedizione"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(710, 58)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Spedizione"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.lblPagamento
        Me.LayoutControlItem19.CustomizationFormText = "Pagamento"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(223, 144)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(70, 24)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(299, 24)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "Pagamento"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtEmailCC
        Me.LayoutControlItem25.CustomizationFormText = "Invia copia a:"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(320, 58)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(390, 24)
        Me.LayoutControlItem25.Text = "Invia copia a:"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(65, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.lblTelefono
        Me.LayoutControlItem27.CustomizationFormText = "Telefono"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(58, 24)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "Telefono"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(42, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.lblVettore
        Me.LayoutControlItem22.CustomizationFormText = "Vettore"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(522, 144)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(52, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(151, 24)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "Vettore"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(36, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtNote
        Me.LayoutControlItem20.CustomizationFormText = "Note"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(0, 62)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(49, 62)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(868, 62)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Note"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(23, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.lblDesTipoPorto
        Me.LayoutControlItem28.CustomizationFormText = "Tipo porto"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(673, 144)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(65, 24)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(195, 24)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Tipo porto"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(49, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.lblDestMerce
        Me.LayoutControlItem29.CustomizationFormText = "Destinazione merce"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(109, 24)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(673, 24)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "Destinazione merce"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtCAP
        Me.LayoutControlItem8.CustomizationFormText = "CAP"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(349, 34)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(84, 24)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "CAP"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(20, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.txtProv
        Me.LayoutControlItem23.CustomizationFormText = "Prov"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(788, 34)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(80, 24)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(80, 24)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(80, 24)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "Prov"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(22, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 288)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(868, 95)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.btnNext
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(737, 383)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(131, 26)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(131, 26)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(131, 26)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.Text = "LayoutControlItem34"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextToControlDistance = 0
        Me.LayoutControlItem34.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 383)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(737, 26)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.lblCodice
        Me.LayoutControlItem33.CustomizationFormText = "Codice cliente :"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(868, 17)
        Me.LayoutControlItem33.Text = "Codice cliente :"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(73, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.lblData
        Me.LayoutControlItem1.CustomizationFormText = "Data:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(562, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(306, 17)
        Me.LayoutControlItem1.Text = "Data:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(27, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.lblTieniNota
        Me.LayoutControlItem12.CustomizationFormText = "Tieni in nota"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(673, 168)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(195, 24)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(195, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(195, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Tieni in nota"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.lblNoteConsegna
        Me.LayoutControlItem13.CustomizationFormText = "Note spedizione:"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(176, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(868, 24)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Note spedizione:"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lkpDestinazioni
        Me.LayoutControlItem15.CustomizationFormText = "Destinazione:"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(868, 24)
        Me.LayoutControlItem15.Text = "Destinazione:"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(65, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtDescDestMerce
        Me.LayoutControlItem24.CustomizationFormText = "Descrizione"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(70, 2, 2, 2)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(868, 24)
        Me.LayoutControlItem24.Text = "Descrizione"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.txtIndirizzoMerce
        Me.LayoutControlItem26.CustomizationFormText = "Indirizzo"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(68, 2, 2, 2)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(434, 24)
        Me.LayoutControlItem26.Text = "Indirizzo"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.txtCAPMerce
        Me.LayoutControlItem32.CustomizationFormText = "CAP"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(434, 264)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(120, 24)
        Me.LayoutControlItem32.Text = "CAP"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(20, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.txtCittaMerce
        Me.LayoutControlItem35.CustomizationFormText = "Città"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(554, 264)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(157, 24)
        Me.LayoutControlItem35.Text = "Città"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(23, 13)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.txtProvinciaMerce
        Me.LayoutControlItem36.CustomizationFormText = "Prov"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(711, 264)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(157, 24)
        Me.LayoutControlItem36.Text = "Prov"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(22, 13)
        '
        'bwArticoli
        '
        Me.bwArticoli.WorkerSupportsCancellation = True
        '
        'bwPromo
        '
        Me.bwPromo.WorkerSupportsCancellation = True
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
        Me.RibbonControl1.Size = New System.Drawing.Size(912, 142)
        '
        'ic16
        '
        Me.ic16.ImageStream = CType(resources.GetObject("ic16.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ic16.Images.SetKeyName(0, "filesave.png")
        Me.ic16.Images.SetKeyName(1, "Ribbon_Exit_16x16.png")
        '
        'bbiSalva
        '
        Me.bbiSalva.Caption = "Salva"
        Me.bbiSalva.Id = 1
        Me.bbiSalva.ImageIndex = 0
        Me.bbiSalva.LargeImageIndex = 0
        Me.bbiSalva.Name = "bbiSalva"
        '
        'bbiChiudi
        '
        Me.bbiChiudi.Caption = "Chiudi modifica ordine"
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiChiudi)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Ordine"
        '
        'bwDestinazioni
        '
        Me.bwDestinazioni.WorkerSupportsCancellation = True
        '
        'EditOrdineForm
        '
        Me.AcceptButton = Me.btnAdd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 617)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "EditOrdineForm"
        Me.Text = "Modifica ordine"
        CType(Me.Giacenza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.lkpDestinazioni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lkpPromo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCAP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPromo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGiacenza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ic16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ic32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
