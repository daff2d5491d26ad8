<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tsVersione = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsUpdated = New System.Windows.Forms.ToolStripStatusLabel
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl
        Me.nbgClienti = New DevExpress.XtraNavBar.NavBarGroup
        Me.nbiClientiElenco = New DevExpress.XtraNavBar.NavBarItem
        Me.nbgOrdini = New DevExpress.XtraNavBar.NavBarGroup
        Me.nbiNuovoOrdine = New DevExpress.XtraNavBar.NavBarItem
        Me.nbiElencoOrdini = New DevExpress.XtraNavBar.NavBarItem
        Me.nbgSincronizza = New DevExpress.XtraNavBar.NavBarGroup
        Me.nbiSincronizza = New DevExpress.XtraNavBar.NavBarItem
        Me.nbiHelp = New DevExpress.XtraNavBar.NavBarItem
        Me.nbgImpostazioni = New DevExpress.XtraNavBar.NavBarGroup
        Me.nbiImpostazioni = New DevExpress.XtraNavBar.NavBarItem
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.miEsci = New System.Windows.Forms.ToolStripMenuItem
        Me.tsFinestra = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1.SuspendLayout()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsVersione, Me.tsUpdated})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 541)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(792, 25)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsVersione
        '
        Me.tsVersione.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tsVersione.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.tsVersione.Image = My.Resources.Image16x16.pencil
        Me.tsVersione.Name = "tsVersione"
        Me.tsVersione.Size = New System.Drawing.Size(146, 20)
        Me.tsVersione.Text = "Versione : {0}.{1}.{2}.{3}"
        '
        'tsUpdated
        '
        Me.tsUpdated.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tsUpdated.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.tsUpdated.Image = My.Resources.Image16x16.reload
        Me.tsUpdated.Name = "tsUpdated"
        Me.tsUpdated.Size = New System.Drawing.Size(116, 20)
        Me.tsUpdated.Tag = "Aggiornato al {0}"
        Me.tsUpdated.Text = "Aggiornato al {0}"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.nbgClienti
        Me.NavBarControl1.ContentButtonHint = Nothing
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.nbgClienti, Me.nbgOrdini, Me.nbgSincronizza, Me.nbgImpostazioni})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.nbiClientiElenco, Me.nbiNuovoOrdine, Me.nbiElencoOrdini, Me.nbiSincronizza, Me.nbiImpostazioni, Me.nbiHelp})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 24)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 140
        Me.NavBarControl1.Size = New System.Drawing.Size(159, 517)
        Me.NavBarControl1.TabIndex = 9
        Me.NavBarControl1.Text = "NavBarControl1"
        Me.NavBarControl1.View = New DevExpress.XtraNavBar.ViewInfo.XPExplorerBarViewInfoRegistrator
        '
        'nbgClienti
        '
        Me.nbgClienti.Caption = "Clienti"
        Me.nbgClienti.Expanded = True
        Me.nbgClienti.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbiClientiElenco)})
        Me.nbgClienti.Name = "nbgClienti"
        '
        'nbiClientiElenco
        '
        Me.nbiClientiElenco.Caption = "Elenco"
        Me.nbiClientiElenco.LargeImage = My.Resources.Resources.kuser
        Me.nbiClientiElenco.Name = "nbiClientiElenco"
        '
        'nbgOrdini
        '
        Me.nbgOrdini.Caption = "Ordini"
        Me.nbgOrdini.Expanded = True
        Me.nbgOrdini.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbiNuovoOrdine), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbiElencoOrdini)})
        Me.nbgOrdini.Name = "nbgOrdini"
        '
        'nbiNuovoOrdine
        '
        Me.nbiNuovoOrdine.Caption = "Nuovo"
        Me.nbiNuovoOrdine.LargeImage = My.Resources.Resources.filenew
        Me.nbiNuovoOrdine.Name = "nbiNuovoOrdine"
        '
        'nbiElencoOrdini
        '
        Me.nbiElencoOrdini.Caption = "Elenco"
        Me.nbiElencoOrdini.LargeImage = My.Resources.Resources.kontact
        Me.nbiElencoOrdini.Name = "nbiElencoOrdini"
        '
        'nbgSincronizza
        '
        Me.nbgSincronizza.Caption = "Bridevik OnLine"
        Me.nbgSincronizza.Expanded = True
        Me.nbgSincronizza.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbiSincronizza), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbiHelp)})
        Me.nbgSincronizza.Name = "nbgSincronizza"
        '
        'nbiSincronizza
        '
        Me.nbiSincronizza.Caption = "Aggiornamenti"
        Me.nbiSincronizza.LargeImage = My.Resources.Resources.remote
        Me.nbiSincronizza.Name = "nbiSincronizza"
        '
        'nbiHelp
        '
        Me.nbiHelp.Caption = "Help"
        Me.nbiHelp.LargeImage = My.Resources.Image32x32.help
        Me.nbiHelp.Name = "nbiHelp"
        '
        'nbgImpostazioni
        '
        Me.nbgImpostazioni.Caption = "Impostazioni"
        Me.nbgImpostazioni.Expanded = True
        Me.nbgImpostazioni.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbiImpostazioni)})
        Me.nbgImpostazioni.Name = "nbgImpostazioni"
        '
        'nbiImpostazioni
        '
        Me.nbiImpostazioni.Caption = "Impostazioni"
        Me.nbiImpostazioni.LargeImage = My.Resources.Resources.Impostazioni21
        Me.nbiImpostazioni.Name = "nbiImpostazioni"
        Me.nbiImpostazioni.SmallImage = My.Resources.Resources.Impostazioni2
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(159, 24)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 517)
        Me.Splitter1.TabIndex = 10
        Me.Splitter1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.tsFinestra})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.MdiWindowListItem = Me.tsFinestra
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miEsci})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'miEsci
        '
        Me.miEsci.Image = My.Resources.Resources.Esci
        Me.miEsci.Name = "miEsci"
        Me.miEsci.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.miEsci.Size = New System.Drawing.Size(136, 22)
        Me.miEsci.Text = "Esci"
        '
        'tsFinestra
        '
        Me.tsFinestra.Name = "tsFinestra"
        Me.tsFinestra.Size = New System.Drawing.Size(60, 20)
        Me.tsFinestra.Text = "Fi&nestra"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bridevik - Ordini OnLine"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents nbgClienti As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents nbiClientiElenco As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nbgOrdini As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents nbiNuovoOrdine As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nbiElencoOrdini As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents miEsci As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nbgSincronizza As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents nbiSincronizza As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents tsVersione As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents nbgImpostazioni As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents nbiImpostazioni As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents tsFinestra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsUpdated As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents nbiHelp As DevExpress.XtraNavBar.NavBarItem

End Class
