<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clientiForm
    Inherits Prinevik.TemplateForm20

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(clientiForm))
        Me.gcClienti = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCOD_CF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDitta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRAG_SOC_CF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRAG_SOC_CF_INT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colINDI_CF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCAP_CF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOMUNE_CF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPROVINCIA_CF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTEL_CF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFAX_CF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colE_MAIL_CF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colP_IVA_CF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFLAG_NO_CONS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.colFLAG_NO_ORDINI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOD_ZONA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CardView1 = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.tsAggiorna = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.GrigliaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.gcClienti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcClienti
        '
        Me.gcClienti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcClienti.Location = New System.Drawing.Point(0, 0)
        Me.gcClienti.MainView = Me.GridView1
        Me.gcClienti.Name = "gcClienti"
        Me.gcClienti.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.gcClienti.Size = New System.Drawing.Size(576, 353)
        Me.gcClienti.TabIndex = 0
        Me.gcClienti.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.CardView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCOD_CF, Me.colDitta, Me.colRAG_SOC_CF, Me.colRAG_SOC_CF_INT, Me.colINDI_CF, Me.colCAP_CF, Me.colCOMUNE_CF, Me.colPROVINCIA_CF, Me.colTEL_CF, Me.colFAX_CF, Me.colE_MAIL_CF, Me.colP_IVA_CF, Me.colFLAG_NO_CONS, Me.colFLAG_NO_ORDINI, Me.colCOD_ZONA, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(802, 472, 208, 170)
        Me.GridView1.GridControl = Me.gcClienti
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'colCOD_CF
        '
        Me.colCOD_CF.Caption = "CODICE"
        Me.colCOD_CF.FieldName = "COD_CF"
        Me.colCOD_CF.Name = "colCOD_CF"
        Me.colCOD_CF.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "COD_CF", "Record: {0}")})
        Me.colCOD_CF.Visible = True
        Me.colCOD_CF.VisibleIndex = 0
        '
        'colDitta
        '
        Me.colDitta.Caption = "DITTA"
        Me.colDitta.FieldName = "Ditta"
        Me.colDitta.Name = "colDitta"
        Me.colDitta.UnboundType = DevExpress.Data.UnboundColumnType.String
        Me.colDitta.Visible = True
        Me.colDitta.VisibleIndex = 1
        '
        'colRAG_SOC_CF
        '
        Me.colRAG_SOC_CF.Caption = "RAGIONE SOCIALE"
        Me.colRAG_SOC_CF.FieldName = "RAG_SOC_CF"
        Me.colRAG_SOC_CF.Name = "colRAG_SOC_CF"
        '
        'colRAG_SOC_CF_INT
        '
        Me.colRAG_SOC_CF_INT.Caption = "RAG_SOC_CF_INT"
        Me.colRAG_SOC_CF_INT.FieldName = "RAG_SOC_CF_INT"
        Me.colRAG_SOC_CF_INT.Name = "colRAG_SOC_CF_INT"
        '
        'colINDI_CF
        '
        Me.colINDI_CF.Caption = "INDI_CF"
        Me.colINDI_CF.FieldName = "INDI_CF"
        Me.colINDI_CF.Name = "colINDI_CF"
        '
        'colCAP_CF
        '
        Me.colCAP_CF.Caption = "CAP_CF"
        Me.colCAP_CF.FieldName = "CAP_CF"
        Me.colCAP_CF.Name = "colCAP_CF"
        '
        'colCOMUNE_CF
        '
        Me.colCOMUNE_CF.Caption = "COMUNE_CF"
        Me.colCOMUNE_CF.FieldName = "COMUNE_CF"
        Me.colCOMUNE_CF.Name = "colCOMUNE_CF"
        '
        'colPROVINCIA_CF
        '
        Me.colPROVINCIA_CF.Caption = "PROVINCIA_CF"
        Me.colPROVINCIA_CF.FieldName = "PROVINCIA_CF"
        Me.colPROVINCIA_CF.Name = "colPROVINCIA_CF"
        Me.colPROVINCIA_CF.Visible = True
        Me.colPROVINCIA_CF.VisibleIndex = 2
        '
        'colTEL_CF
        '
        Me.colTEL_CF.Caption = "TEL_CF"
        Me.colTEL_CF.FieldName = "TEL_CF"
        Me.colTEL_CF.Name = "colTEL_CF"
        Me.colTEL_CF.Visible = True
        Me.colTEL_CF.VisibleIndex = 3
        '
        'colFAX_CF
        '
        Me.colFAX_CF.Caption = "FAX_CF"
        Me.colFAX_CF.FieldName = "FAX_CF"
        Me.colFAX_CF.Name = "colFAX_CF"
        Me.colFAX_CF.Visible = True
        Me.colFAX_CF.VisibleIndex = 4
        '
        'colE_MAIL_CF
        '
        Me.colE_MAIL_CF.Caption = "E_MAIL_CF"
        Me.colE_MAIL_CF.FieldName = "E_MAIL_CF"
        Me.colE_MAIL_CF.Name = "colE_MAIL_CF"
        Me.colE_MAIL_CF.Visible = True
        Me.colE_MAIL_CF.VisibleIndex = 5
        '
        'colP_IVA_CF
        '
        Me.colP_IVA_CF.Caption = "P_IVA_CF"
        Me.colP_IVA_CF.FieldName = "P_IVA_CF"
        Me.colP_IVA_CF.Name = "colP_IVA_CF"
        '
        'colFLAG_NO_CONS
        '
        Me.colFLAG_NO_CONS.Caption = "BLOCCO CONSEGNE"
        Me.colFLAG_NO_CONS.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.colFLAG_NO_CONS.FieldName = "FLAG_NO_CONS"
        Me.colFLAG_NO_CONS.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colFLAG_NO_CONS.Name = "colFLAG_NO_CONS"
        Me.colFLAG_NO_CONS.Visible = True
        Me.colFLAG_NO_CONS.VisibleIndex = 6
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AppearanceReadOnly.Options.UseTextOptions = True
        Me.RepositoryItemImageComboBox1.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, -1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.RepositoryItemImageComboBox1.SmallImages = Me.ImageList1
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "cancel.png")
        Me.ImageList1.Images.SetKeyName(1, "important.png")
        '
        'colFLAG_NO_ORDINI
        '
        Me.colFLAG_NO_ORDINI.AppearanceCell.Options.UseTextOptions = True
        Me.colFLAG_NO_ORDINI.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colFLAG_NO_ORDINI.Caption = "BLOCCO ORDINI"
        Me.colFLAG_NO_ORDINI.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.colFLAG_NO_ORDINI.FieldName = "FLAG_NO_ORDINI"
        Me.colFLAG_NO_ORDINI.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colFLAG_NO_ORDINI.Name = "colFLAG_NO_ORDINI"
        Me.colFLAG_NO_ORDINI.Visible = True
        Me.colFLAG_NO_ORDINI.VisibleIndex = 7
        '
        'colCOD_ZONA
        '
        Me.colCOD_ZONA.Caption = "COD_ZONA"
        Me.colCOD_ZONA.FieldName = "COD_ZONA"
        Me.colCOD_ZONA.Name = "colCOD_ZONA"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "PAGAMENTO"
        Me.GridColumn4.FieldName = "DES_PAGA"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 8
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "PORTO"
        Me.GridColumn5.FieldName = "DES_TIPO_PORTO"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 9
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "TRASPORTO"
        Me.GridColumn6.FieldName = "DES_TIPO_TRAS"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 10
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "VETTORE"
        Me.GridColumn7.FieldName = "RAGSOC_VETT"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 11
        '
        'CardView1
        '
        Me.CardView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.CardView1.FocusedCardTopFieldIndex = 0
        Me.CardView1.GridControl = Me.gcClienti
        Me.CardView1.Name = "CardView1"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Codice"
        Me.GridColumn1.FieldName = "COD_CF"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Ragione"
        Me.GridColumn2.FieldName = "RAG_SOC_CF"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "No Ordini"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.GridColumn3.FieldName = "FLAG_NO_ORDINI"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.gcClienti)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(576, 353)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(576, 378)
        Me.ToolStripContainer1.TabIndex = 1
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripButton1, Me.tsAggiorna, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(308, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.xmag
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(83, 22)
        Me.ToolStripButton3.Text = "Anteprima"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Image16x16.printer
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripButton1.Text = "Stampa"
        '
        'tsAggiorna
        '
        Me.tsAggiorna.Image = My.Resources.Image16x16.reload
        Me.tsAggiorna.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsAggiorna.Name = "tsAggiorna"
        Me.tsAggiorna.Size = New System.Drawing.Size(76, 22)
        Me.tsAggiorna.Text = "Aggiorna"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GrigliaToolStripMenuItem, Me.CardToolStripMenuItem})
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(70, 22)
        Me.ToolStripButton2.Text = "Visualizza"
        '
        'GrigliaToolStripMenuItem
        '
        Me.GrigliaToolStripMenuItem.Checked = True
        Me.GrigliaToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GrigliaToolStripMenuItem.Name = "GrigliaToolStripMenuItem"
        Me.GrigliaToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.GrigliaToolStripMenuItem.Text = "Griglia"
        '
        'CardToolStripMenuItem
        '
        Me.CardToolStripMenuItem.Name = "CardToolStripMenuItem"
        Me.CardToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.CardToolStripMenuItem.Text = "Card"
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1})
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.gcClienti
        Me.PrintableComponentLink1.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink1.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink1.PrintingSystem = Me.PrintingSystem1
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "NOTE SPEDIZIONE"
        Me.GridColumn8.FieldName = "NOTE_CONSEGNA"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 12
        '
        'clientiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 378)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Name = "clientiForm"
        Me.Text = "Elenco clienti"
        CType(Me.gcClienti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gcClienti As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCOD_CF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRAG_SOC_CF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRAG_SOC_CF_INT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colINDI_CF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCAP_CF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOMUNE_CF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPROVINCIA_CF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTEL_CF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFAX_CF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colE_MAIL_CF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colP_IVA_CF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFLAG_NO_ORDINI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFLAG_NO_CONS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOD_ZONA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CardView1 As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents GrigliaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents colDitta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tsAggiorna As System.Windows.Forms.ToolStripButton
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
End Class
