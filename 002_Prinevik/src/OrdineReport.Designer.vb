<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OrdineReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReportRighe = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.GroupHeaderRighe = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.DetailRighe = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTitolo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAgente = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNumeroTitolo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNumero = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDataOrdineTitolo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDataOrdine = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblConsegnaTitolo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblConsegna = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblClienteTitolo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodCf = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRagSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIndirizzo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblLocalita = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTelefono = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFax = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEmail = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDestinazioneTitolo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDestinazione = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRiferimentoTitolo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRiferimento = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNoteTitolo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNote = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTenereInNotaTitolo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTenereInNota = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNonDisponibile = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitoloCdArt = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCdArt = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitoloDescrizione = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDescrizione = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitoloUm = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUm = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitoloQta = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblQta = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitoloPrezzo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPrezzo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitoloSconto1Printable = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSconto1Printable = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitoloSconto2Printable = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSconto2Printable = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitoloPrezzoNetto = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPrezzoNetto = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitoloImportoNetto = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblImportoNetto = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTitoloDescrPromo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDescrPromo = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitolo, Me.lblAgente, Me.lblNumeroTitolo, Me.lblNumero, Me.lblDataOrdineTitolo, Me.lblDataOrdine, Me.lblConsegnaTitolo, Me.lblConsegna, Me.lblClienteTitolo, Me.lblCodCf, Me.lblRagSoc, Me.lblIndirizzo, Me.lblLocalita, Me.lblTelefono, Me.lblFax, Me.lblEmail, Me.lblDestinazioneTitolo, Me.lblDestinazione, Me.lblRiferimentoTitolo, Me.lblRiferimento, Me.lblNoteTitolo, Me.lblNote, Me.lblTenereInNotaTitolo, Me.lblTenereInNota, Me.lblNonDisponibile})
        Me.ReportHeader.HeightF = 320.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'Detail
        '
        Me.Detail.HeightF = 0.0!
        Me.Detail.Name = "Detail"
        '
        'GroupHeaderRighe
        '
        Me.GroupHeaderRighe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitoloCdArt, Me.lblTitoloDescrizione, Me.lblTitoloUm, Me.lblTitoloQta, Me.lblTitoloPrezzo, Me.lblTitoloSconto1Printable, Me.lblTitoloSconto2Printable, Me.lblTitoloPrezzoNetto, Me.lblTitoloImportoNetto, Me.lblTitoloDescrPromo})
        Me.GroupHeaderRighe.HeightF = 24.0!
        Me.GroupHeaderRighe.Name = "GroupHeaderRighe"
        '
        'DetailRighe
        '
        Me.DetailRighe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCdArt, Me.lblDescrizione, Me.lblUm, Me.lblQta, Me.lblPrezzo, Me.lblSconto1Printable, Me.lblSconto2Printable, Me.lblPrezzoNetto, Me.lblImportoNetto, Me.lblDescrPromo})
        Me.DetailRighe.HeightF = 18.0!
        Me.DetailRighe.Name = "DetailRighe"
        '
        'lblTitolo
        '
        Me.lblTitolo.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitolo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.SizeF = New System.Drawing.SizeF(400.0!, 30.0!)
        Me.lblTitolo.Text = "ORDINE"
        '
        'lblAgente
        '
        Me.lblAgente.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Agente")})
        Me.lblAgente.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAgente.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 0.0!)
        Me.lblAgente.Name = "lblAgente"
        Me.lblAgente.SizeF = New System.Drawing.SizeF(327.0!, 20.0!)
        Me.lblAgente.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblNumeroTitolo
        '
        Me.lblNumeroTitolo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumeroTitolo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 40.0!)
        Me.lblNumeroTitolo.Name = "lblNumeroTitolo"
        Me.lblNumeroTitolo.SizeF = New System.Drawing.SizeF(110.0!, 20.0!)
        Me.lblNumeroTitolo.Text = "Numero:"
        '
        'lblNumero
        '
        Me.lblNumero.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Numero")})
        Me.lblNumero.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblNumero.LocationFloat = New DevExpress.Utils.PointFloat(110.0!, 40.0!)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.SizeF = New System.Drawing.SizeF(250.0!, 20.0!)
        '
        'lblDataOrdineTitolo
        '
        Me.lblDataOrdineTitolo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDataOrdineTitolo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 60.0!)
        Me.lblDataOrdineTitolo.Name = "lblDataOrdineTitolo"
        Me.lblDataOrdineTitolo.SizeF = New System.Drawing.SizeF(110.0!, 20.0!)
        Me.lblDataOrdineTitolo.Text = "Data ordine:"
        '
        'lblDataOrdine
        '
        Me.lblDataOrdine.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DataOrdine", "{0:dd/MM/yyyy}")})
        Me.lblDataOrdine.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDataOrdine.LocationFloat = New DevExpress.Utils.PointFloat(110.0!, 60.0!)
        Me.lblDataOrdine.Name = "lblDataOrdine"
        Me.lblDataOrdine.SizeF = New System.Drawing.SizeF(250.0!, 20.0!)
        '
        'lblConsegnaTitolo
        '
        Me.lblConsegnaTitolo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblConsegnaTitolo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 80.0!)
        Me.lblConsegnaTitolo.Name = "lblConsegnaTitolo"
        Me.lblConsegnaTitolo.SizeF = New System.Drawing.SizeF(110.0!, 20.0!)
        Me.lblConsegnaTitolo.Text = "Consegna:"
        '
        'lblConsegna
        '
        Me.lblConsegna.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Consegna", "{0:dd/MM/yyyy}")})
        Me.lblConsegna.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblConsegna.LocationFloat = New DevExpress.Utils.PointFloat(110.0!, 80.0!)
        Me.lblConsegna.Name = "lblConsegna"
        Me.lblConsegna.SizeF = New System.Drawing.SizeF(250.0!, 20.0!)
        '
        'lblClienteTitolo
        '
        Me.lblClienteTitolo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblClienteTitolo.LocationFloat = New DevExpress.Utils.PointFloat(380.0!, 40.0!)
        Me.lblClienteTitolo.Name = "lblClienteTitolo"
        Me.lblClienteTitolo.SizeF = New System.Drawing.SizeF(90.0!, 20.0!)
        Me.lblClienteTitolo.Text = "Cliente:"
        '
        'lblCodCf
        '
        Me.lblCodCf.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "COD_CF")})
        Me.lblCodCf.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCodCf.LocationFloat = New DevExpress.Utils.PointFloat(470.0!, 40.0!)
        Me.lblCodCf.Name = "lblCodCf"
        Me.lblCodCf.SizeF = New System.Drawing.SizeF(257.0!, 20.0!)
        '
        'lblRagSoc
        '
        Me.lblRagSoc.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "RAG_SOC_CF")})
        Me.lblRagSoc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblRagSoc.LocationFloat = New DevExpress.Utils.PointFloat(380.0!, 60.0!)
        Me.lblRagSoc.Name = "lblRagSoc"
        Me.lblRagSoc.SizeF = New System.Drawing.SizeF(347.0!, 20.0!)
        '
        'lblIndirizzo
        '
        Me.lblIndirizzo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "INDI_CF")})
        Me.lblIndirizzo.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIndirizzo.LocationFloat = New DevExpress.Utils.PointFloat(380.0!, 80.0!)
        Me.lblIndirizzo.Name = "lblIndirizzo"
        Me.lblIndirizzo.SizeF = New System.Drawing.SizeF(347.0!, 20.0!)
        '
        'lblLocalita
        '
        Me.lblLocalita.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "LocalitaEstesa")})
        Me.lblLocalita.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblLocalita.LocationFloat = New DevExpress.Utils.PointFloat(380.0!, 100.0!)
        Me.lblLocalita.Name = "lblLocalita"
        Me.lblLocalita.SizeF = New System.Drawing.SizeF(347.0!, 20.0!)
        '
        'lblTelefono
        '
        Me.lblTelefono.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "TEL_CF", "Tel. {0}")})
        Me.lblTelefono.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTelefono.LocationFloat = New DevExpress.Utils.PointFloat(380.0!, 120.0!)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.SizeF = New System.Drawing.SizeF(347.0!, 20.0!)
        '
        'lblFax
        '
        Me.lblFax.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "FAX_CF", "Fax {0}")})
        Me.lblFax.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblFax.LocationFloat = New DevExpress.Utils.PointFloat(380.0!, 140.0!)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.SizeF = New System.Drawing.SizeF(347.0!, 20.0!)
        '
        'lblEmail
        '
        Me.lblEmail.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "E_MAIL_CF")})
        Me.lblEmail.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblEmail.LocationFloat = New DevExpress.Utils.PointFloat(380.0!, 160.0!)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.SizeF = New System.Drawing.SizeF(347.0!, 20.0!)
        '
        'lblDestinazioneTitolo
        '
        Me.lblDestinazioneTitolo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDestinazioneTitolo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 190.0!)
        Me.lblDestinazioneTitolo.Name = "lblDestinazioneTitolo"
        Me.lblDestinazioneTitolo.SizeF = New System.Drawing.SizeF(110.0!, 20.0!)
        Me.lblDestinazioneTitolo.Text = "Destinazione:"
        '
        'lblDestinazione
        '
        Me.lblDestinazione.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Destinazione")})
        Me.lblDestinazione.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDestinazione.LocationFloat = New DevExpress.Utils.PointFloat(110.0!, 190.0!)
        Me.lblDestinazione.Name = "lblDestinazione"
        Me.lblDestinazione.SizeF = New System.Drawing.SizeF(617.0!, 20.0!)
        '
        'lblRiferimentoTitolo
        '
        Me.lblRiferimentoTitolo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblRiferimentoTitolo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 210.0!)
        Me.lblRiferimentoTitolo.Name = "lblRiferimentoTitolo"
        Me.lblRiferimentoTitolo.SizeF = New System.Drawing.SizeF(110.0!, 20.0!)
        Me.lblRiferimentoTitolo.Text = "Riferimento:"
        '
        'lblRiferimento
        '
        Me.lblRiferimento.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Riferimento_DestMerce")})
        Me.lblRiferimento.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblRiferimento.LocationFloat = New DevExpress.Utils.PointFloat(110.0!, 210.0!)
        Me.lblRiferimento.Name = "lblRiferimento"
        Me.lblRiferimento.SizeF = New System.Drawing.SizeF(617.0!, 20.0!)
        '
        'lblNoteTitolo
        '
        Me.lblNoteTitolo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblNoteTitolo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 230.0!)
        Me.lblNoteTitolo.Name = "lblNoteTitolo"
        Me.lblNoteTitolo.SizeF = New System.Drawing.SizeF(110.0!, 20.0!)
        Me.lblNoteTitolo.Text = "Note:"
        '
        'lblNote
        '
        Me.lblNote.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Note")})
        Me.lblNote.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblNote.LocationFloat = New DevExpress.Utils.PointFloat(110.0!, 230.0!)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.SizeF = New System.Drawing.SizeF(617.0!, 40.0!)
        '
        'lblTenereInNotaTitolo
        '
        Me.lblTenereInNotaTitolo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTenereInNotaTitolo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 270.0!)
        Me.lblTenereInNotaTitolo.Name = "lblTenereInNotaTitolo"
        Me.lblTenereInNotaTitolo.SizeF = New System.Drawing.SizeF(110.0!, 20.0!)
        Me.lblTenereInNotaTitolo.Text = "Tenere in nota:"
        '
        'lblTenereInNota
        '
        Me.lblTenereInNota.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "TenereInNota")})
        Me.lblTenereInNota.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTenereInNota.LocationFloat = New DevExpress.Utils.PointFloat(110.0!, 270.0!)
        Me.lblTenereInNota.Name = "lblTenereInNota"
        Me.lblTenereInNota.SizeF = New System.Drawing.SizeF(617.0!, 20.0!)
        '
        'lblNonDisponibile
        '
        Me.lblNonDisponibile.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Visible", Nothing, "WarningNonDisponibile")})
        Me.lblNonDisponibile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblNonDisponibile.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 295.0!)
        Me.lblNonDisponibile.Name = "lblNonDisponibile"
        Me.lblNonDisponibile.SizeF = New System.Drawing.SizeF(727.0!, 20.0!)
        Me.lblNonDisponibile.Text = "ATTENZIONE: alcuni articoli ordinati non sono disponibili in magazzino."
        '
        'lblTitoloCdArt
        '
        Me.lblTitoloCdArt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitoloCdArt.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblTitoloCdArt.Name = "lblTitoloCdArt"
        Me.lblTitoloCdArt.SizeF = New System.Drawing.SizeF(70.0!, 20.0!)
        Me.lblTitoloCdArt.Text = "Codice"
        '
        'lblCdArt
        '
        Me.lblCdArt.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Righe.CdArt")})
        Me.lblCdArt.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCdArt.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblCdArt.Name = "lblCdArt"
        Me.lblCdArt.SizeF = New System.Drawing.SizeF(70.0!, 18.0!)
        '
        'lblTitoloDescrizione
        '
        Me.lblTitoloDescrizione.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitoloDescrizione.LocationFloat = New DevExpress.Utils.PointFloat(70.0!, 0.0!)
        Me.lblTitoloDescrizione.Name = "lblTitoloDescrizione"
        Me.lblTitoloDescrizione.SizeF = New System.Drawing.SizeF(217.0!, 20.0!)
        Me.lblTitoloDescrizione.Text = "Descrizione"
        '
        'lblDescrizione
        '
        Me.lblDescrizione.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Righe.Descrizione")})
        Me.lblDescrizione.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDescrizione.LocationFloat = New DevExpress.Utils.PointFloat(70.0!, 0.0!)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.SizeF = New System.Drawing.SizeF(217.0!, 18.0!)
        '
        'lblTitoloUm
        '
        Me.lblTitoloUm.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitoloUm.LocationFloat = New DevExpress.Utils.PointFloat(287.0!, 0.0!)
        Me.lblTitoloUm.Name = "lblTitoloUm"
        Me.lblTitoloUm.SizeF = New System.Drawing.SizeF(30.0!, 20.0!)
        Me.lblTitoloUm.Text = "UM"
        '
        'lblUm
        '
        Me.lblUm.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Righe.Um")})
        Me.lblUm.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblUm.LocationFloat = New DevExpress.Utils.PointFloat(287.0!, 0.0!)
        Me.lblUm.Name = "lblUm"
        Me.lblUm.SizeF = New System.Drawing.SizeF(30.0!, 18.0!)
        '
        'lblTitoloQta
        '
        Me.lblTitoloQta.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitoloQta.LocationFloat = New DevExpress.Utils.PointFloat(317.0!, 0.0!)
        Me.lblTitoloQta.Name = "lblTitoloQta"
        Me.lblTitoloQta.SizeF = New System.Drawing.SizeF(45.0!, 20.0!)
        Me.lblTitoloQta.Text = "Q.tà"
        '
        'lblQta
        '
        Me.lblQta.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Righe.Qta")})
        Me.lblQta.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblQta.LocationFloat = New DevExpress.Utils.PointFloat(317.0!, 0.0!)
        Me.lblQta.Name = "lblQta"
        Me.lblQta.SizeF = New System.Drawing.SizeF(45.0!, 18.0!)
        '
        'lblTitoloPrezzo
        '
        Me.lblTitoloPrezzo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitoloPrezzo.LocationFloat = New DevExpress.Utils.PointFloat(362.0!, 0.0!)
        Me.lblTitoloPrezzo.Name = "lblTitoloPrezzo"
        Me.lblTitoloPrezzo.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.lblTitoloPrezzo.Text = "Prezzo"
        Me.lblTitoloPrezzo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPrezzo
        '
        Me.lblPrezzo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Righe.Prezzo", "{0:n2}")})
        Me.lblPrezzo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblPrezzo.LocationFloat = New DevExpress.Utils.PointFloat(362.0!, 0.0!)
        Me.lblPrezzo.Name = "lblPrezzo"
        Me.lblPrezzo.SizeF = New System.Drawing.SizeF(60.0!, 18.0!)
        Me.lblPrezzo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTitoloSconto1Printable
        '
        Me.lblTitoloSconto1Printable.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitoloSconto1Printable.LocationFloat = New DevExpress.Utils.PointFloat(422.0!, 0.0!)
        Me.lblTitoloSconto1Printable.Name = "lblTitoloSconto1Printable"
        Me.lblTitoloSconto1Printable.SizeF = New System.Drawing.SizeF(45.0!, 20.0!)
        Me.lblTitoloSconto1Printable.Text = "Sc.1 %"
        Me.lblTitoloSconto1Printable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSconto1Printable
        '
        Me.lblSconto1Printable.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Righe.Sconto1Printable", "{0:n2}")})
        Me.lblSconto1Printable.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSconto1Printable.LocationFloat = New DevExpress.Utils.PointFloat(422.0!, 0.0!)
        Me.lblSconto1Printable.Name = "lblSconto1Printable"
        Me.lblSconto1Printable.SizeF = New System.Drawing.SizeF(45.0!, 18.0!)
        Me.lblSconto1Printable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTitoloSconto2Printable
        '
        Me.lblTitoloSconto2Printable.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitoloSconto2Printable.LocationFloat = New DevExpress.Utils.PointFloat(467.0!, 0.0!)
        Me.lblTitoloSconto2Printable.Name = "lblTitoloSconto2Printable"
        Me.lblTitoloSconto2Printable.SizeF = New System.Drawing.SizeF(45.0!, 20.0!)
        Me.lblTitoloSconto2Printable.Text = "Sc.2 %"
        Me.lblTitoloSconto2Printable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSconto2Printable
        '
        Me.lblSconto2Printable.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Righe.Sconto2Printable", "{0:n2}")})
        Me.lblSconto2Printable.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSconto2Printable.LocationFloat = New DevExpress.Utils.PointFloat(467.0!, 0.0!)
        Me.lblSconto2Printable.Name = "lblSconto2Printable"
        Me.lblSconto2Printable.SizeF = New System.Drawing.SizeF(45.0!, 18.0!)
        Me.lblSconto2Printable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTitoloPrezzoNetto
        '
        Me.lblTitoloPrezzoNetto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitoloPrezzoNetto.LocationFloat = New DevExpress.Utils.PointFloat(512.0!, 0.0!)
        Me.lblTitoloPrezzoNetto.Name = "lblTitoloPrezzoNetto"
        Me.lblTitoloPrezzoNetto.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.lblTitoloPrezzoNetto.Text = "Netto"
        Me.lblTitoloPrezzoNetto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPrezzoNetto
        '
        Me.lblPrezzoNetto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Righe.PrezzoNetto", "{0:n2}")})
        Me.lblPrezzoNetto.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblPrezzoNetto.LocationFloat = New DevExpress.Utils.PointFloat(512.0!, 0.0!)
        Me.lblPrezzoNetto.Name = "lblPrezzoNetto"
        Me.lblPrezzoNetto.SizeF = New System.Drawing.SizeF(60.0!, 18.0!)
        Me.lblPrezzoNetto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTitoloImportoNetto
        '
        Me.lblTitoloImportoNetto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitoloImportoNetto.LocationFloat = New DevExpress.Utils.PointFloat(572.0!, 0.0!)
        Me.lblTitoloImportoNetto.Name = "lblTitoloImportoNetto"
        Me.lblTitoloImportoNetto.SizeF = New System.Drawing.SizeF(70.0!, 20.0!)
        Me.lblTitoloImportoNetto.Text = "Importo"
        Me.lblTitoloImportoNetto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblImportoNetto
        '
        Me.lblImportoNetto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Righe.ImportoNetto", "{0:n2}")})
        Me.lblImportoNetto.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblImportoNetto.LocationFloat = New DevExpress.Utils.PointFloat(572.0!, 0.0!)
        Me.lblImportoNetto.Name = "lblImportoNetto"
        Me.lblImportoNetto.SizeF = New System.Drawing.SizeF(70.0!, 18.0!)
        Me.lblImportoNetto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTitoloDescrPromo
        '
        Me.lblTitoloDescrPromo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitoloDescrPromo.LocationFloat = New DevExpress.Utils.PointFloat(642.0!, 0.0!)
        Me.lblTitoloDescrPromo.Name = "lblTitoloDescrPromo"
        Me.lblTitoloDescrPromo.SizeF = New System.Drawing.SizeF(85.0!, 20.0!)
        Me.lblTitoloDescrPromo.Text = "Promo"
        '
        'lblDescrPromo
        '
        Me.lblDescrPromo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Righe.DescrPromo")})
        Me.lblDescrPromo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDescrPromo.LocationFloat = New DevExpress.Utils.PointFloat(642.0!, 0.0!)
        Me.lblDescrPromo.Name = "lblDescrPromo"
        Me.lblDescrPromo.SizeF = New System.Drawing.SizeF(85.0!, 18.0!)
        '
        'DetailReportRighe
        '
        Me.DetailReportRighe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.GroupHeaderRighe, Me.DetailRighe})
        Me.DetailReportRighe.DataMember = "Righe"
        Me.DetailReportRighe.Name = "DetailReportRighe"
        '
        'BindingSource1
        '
        Me.BindingSource1.DataSource = GetType(Prinevik.StampaOrdineInfo)
        '
        'OrdineReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ReportHeader, Me.Detail, Me.DetailReportRighe})
        Me.DataSource = Me.BindingSource1
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportRighe As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents GroupHeaderRighe As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents DetailRighe As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblTitolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAgente As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumeroTitolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumero As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDataOrdineTitolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDataOrdine As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblConsegnaTitolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblConsegna As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblClienteTitolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodCf As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRagSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIndirizzo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLocalita As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTelefono As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFax As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEmail As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDestinazioneTitolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDestinazione As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRiferimentoTitolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRiferimento As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNoteTitolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNote As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTenereInNotaTitolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTenereInNota As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNonDisponibile As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitoloCdArt As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCdArt As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitoloDescrizione As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDescrizione As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitoloUm As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUm As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitoloQta As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblQta As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitoloPrezzo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPrezzo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitoloSconto1Printable As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSconto1Printable As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitoloSconto2Printable As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSconto2Printable As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitoloPrezzoNetto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPrezzoNetto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitoloImportoNetto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblImportoNetto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitoloDescrPromo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDescrPromo As DevExpress.XtraReports.UI.XRLabel
End Class
