<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm20
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm20))
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ic16 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.bbiNuovoOrdine = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiOrdiniElenco = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiClientiElenco = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSincronizza = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiImpostazioni = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAbout = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiEsci = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiHome = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiVersione = New DevExpress.XtraBars.BarStaticItem()
        Me.bsiUpdated = New DevExpress.XtraBars.BarStaticItem()
        Me.bsiAutoUpdates = New DevExpress.XtraBars.BarStaticItem()
        Me.bbiUpdate = New DevExpress.XtraBars.BarButtonItem()
        Me.ic32 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.alertAggiornamento = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.timerUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.bwVersione = New System.ComponentModel.BackgroundWorker()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ic16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ic32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonText = Nothing
        Me.RibbonControl.ApplicationIcon = CType(resources.GetObject("RibbonControl.ApplicationIcon"), System.Drawing.Bitmap)
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.ExpandCollapseItem.Name = ""
        Me.RibbonControl.Images = Me.ic16
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.bbiNuovoOrdine, Me.bbiOrdiniElenco, Me.bbiClientiElenco, Me.bbiSincronizza, Me.bbiImpostazioni, Me.bbiAbout, Me.bbiEsci, Me.bbiHelp, Me.bbiHome, Me.bsiVersione, Me.bsiUpdated, Me.bsiAutoUpdates, Me.bbiUpdate})
        Me.RibbonControl.LargeImages = Me.ic32
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 14
        Me.RibbonControl.MdiMergeStyle = DevExpress.XtraBars.Ribbon.RibbonMdiMergeStyle.Always
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.PageHeaderItemLinks.Add(Me.bbiAbout)
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2007
        Me.RibbonControl.ShowToolbarCustomizeItem = False
        Me.RibbonControl.Size = New System.Drawing.Size(710, 144)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ic16
        '
        Me.ic16.ImageStream = CType(resources.GetObject("ic16.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ic16.Images.SetKeyName(0, "help2.png")
        Me.ic16.Images.SetKeyName(1, "help16.png")
        Me.ic16.Images.SetKeyName(2, "info.png")
        Me.ic16.Images.SetKeyName(3, "color_line.png")
        Me.ic16.Images.SetKeyName(4, "reload_page.png")
        Me.ic16.Images.SetKeyName(5, "autoupdatesenabled")
        Me.ic16.Images.SetKeyName(6, "autoupdatesdisabled")
        Me.ic16.Images.SetKeyName(7, "update")
        '
        'bbiNuovoOrdine
        '
        Me.bbiNuovoOrdine.Caption = "Nuovo"
        Me.bbiNuovoOrdine.Id = 1
        Me.bbiNuovoOrdine.LargeImageIndex = 0
        Me.bbiNuovoOrdine.Name = "bbiNuovoOrdine"
        '
        'bbiOrdiniElenco
        '
        Me.bbiOrdiniElenco.Caption = "Elenco"
        Me.bbiOrdiniElenco.Id = 2
        Me.bbiOrdiniElenco.LargeImageIndex = 1
        Me.bbiOrdiniElenco.Name = "bbiOrdiniElenco"
        '
        'bbiClientiElenco
        '
        Me.bbiClientiElenco.Caption = "Elenco"
        Me.bbiClientiElenco.Id = 3
        Me.bbiClientiElenco.LargeImageIndex = 2
        Me.bbiClientiElenco.Name = "bbiClientiElenco"
        '
        'bbiSincronizza
        '
        Me.bbiSincronizza.Caption = "Aggiornamenti"
        Me.bbiSincronizza.Id = 4
        Me.bbiSincronizza.LargeImageIndex = 3
        Me.bbiSincronizza.Name = "bbiSincronizza"
        '
        'bbiImpostazioni
        '
        Me.bbiImpostazioni.Caption = "Impostazioni"
        Me.bbiImpostazioni.Id = 5
        Me.bbiImpostazioni.LargeImageIndex = 10
        Me.bbiImpostazioni.Name = "bbiImpostazioni"
        '
        'bbiAbout
        '
        Me.bbiAbout.Caption = "About"
        Me.bbiAbout.Id = 6
        Me.bbiAbout.ImageIndex = 2
        Me.bbiAbout.Name = "bbiAbout"
        '
        'bbiEsci
        '
        Me.bbiEsci.Caption = "Esci"
        Me.bbiEsci.Id = 7
        Me.bbiEsci.LargeImageIndex = 7
        Me.bbiEsci.Name = "bbiEsci"
        '
        'bbiHelp
        '
        Me.bbiHelp.Caption = "Web help "
        Me.bbiHelp.Id = 8
        Me.bbiHelp.LargeImageIndex = 4
        Me.bbiHelp.Name = "bbiHelp"
        '
        'bbiHome
        '
        Me.bbiHome.Caption = "Home"
        Me.bbiHome.Id = 9
        Me.bbiHome.LargeImageIndex = 8
        Me.bbiHome.Name = "bbiHome"
        '
        'bsiVersione
        '
        Me.bsiVersione.Caption = "Versione : {0}.{1}.{2}.{3}.[{4}]"
        Me.bsiVersione.Id = 10
        Me.bsiVersione.ImageIndex = 3
        Me.bsiVersione.Name = "bsiVersione"
        Me.bsiVersione.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsiUpdated
        '
        Me.bsiUpdated.Caption = "Aggiornato al {0}"
        Me.bsiUpdated.Id = 11
        Me.bsiUpdated.ImageIndex = 4
        Me.bsiUpdated.Name = "bsiUpdated"
        Me.bsiUpdated.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsiAutoUpdates
        '
        Me.bsiAutoUpdates.Caption = "Aggiornamenti automatici"
        Me.bsiAutoUpdates.Id = 12
        Me.bsiAutoUpdates.ImageIndex = 5
        Me.bsiAutoUpdates.Name = "bsiAutoUpdates"
        Me.bsiAutoUpdates.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bbiUpdate
        '
        Me.bbiUpdate.Caption = "Aggiorna PRINEVIK"
        Me.bbiUpdate.Id = 13
        Me.bbiUpdate.ImageIndex = 7
        Me.bbiUpdate.LargeImageIndex = 11
        Me.bbiUpdate.Name = "bbiUpdate"
        Me.bbiUpdate.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ic32
        '
        Me.ic32.ImageSize = New System.Drawing.Size(32, 32)
        Me.ic32.ImageStream = CType(resources.GetObject("ic32.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ic32.Images.SetKeyName(0, "filenew.png")
        Me.ic32.Images.SetKeyName(1, "kontact.png")
        Me.ic32.Images.SetKeyName(2, "kuser.png")
        Me.ic32.Images.SetKeyName(3, "remote.png")
        Me.ic32.Images.SetKeyName(4, "help.png")
        Me.ic32.Images.SetKeyName(5, "Impostazioni21.ico")
        Me.ic32.Images.SetKeyName(6, "Bridevik_logo.jpg")
        Me.ic32.Images.SetKeyName(7, "exit.png")
        Me.ic32.Images.SetKeyName(8, "agt_home.png")
        Me.ic32.Images.SetKeyName(9, "ksysguard.png")
        Me.ic32.Images.SetKeyName(10, "lin_agt_wrench.png")
        Me.ic32.Images.SetKeyName(11, "update")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Principale"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiHome)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiNuovoOrdine)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bbiOrdiniElenco)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Ordini"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.bbiClientiElenco)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "Clienti"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.bbiSincronizza)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.bbiImpostazioni)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.bbiUpdate)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup3.Text = "Aggiornamenti"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.bbiHelp)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.bbiEsci, True)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        Me.RibbonPageGroup4.Text = "Esci"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.bsiVersione)
        Me.RibbonStatusBar.ItemLinks.Add(Me.bsiUpdated, True)
        Me.RibbonStatusBar.ItemLinks.Add(Me.bsiAutoUpdates, True)
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 418)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(710, 31)
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.InActiveTabPageHeader
        Me.XtraTabbedMdiManager1.MdiParent = Me
        '
        'alertAggiornamento
        '
        Me.alertAggiornamento.Images = Me.ic32
        '
        'timerUpdate
        '
        '
        'bwVersione
        '
        '
        'MainForm20
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 449)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "MainForm20"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Bridevik Ordini onLine "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ic16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ic32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents bbiNuovoOrdine As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ic32 As DevExpress.Utils.ImageCollection
    Friend WithEvents bbiOrdiniElenco As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbiClientiElenco As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbiSincronizza As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiImpostazioni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ic16 As DevExpress.Utils.ImageCollection
    Friend WithEvents bbiAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents XtraTabbedMdiManager1 As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    Friend WithEvents bbiEsci As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbiHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiVersione As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiUpdated As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiAutoUpdates As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents alertAggiornamento As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents timerUpdate As System.Windows.Forms.Timer
    Friend WithEvents bbiUpdate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bwVersione As ComponentModel.BackgroundWorker
End Class
