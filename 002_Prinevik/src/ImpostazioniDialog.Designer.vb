<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImpostazioniDialog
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
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUtente = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtUrlDNN = New System.Windows.Forms.TextBox()
        Me.txtConfig = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPrinevikDbPath = New System.Windows.Forms.TextBox()
        Me.txtPrinevikPath = New System.Windows.Forms.TextBox()
        Me.lblPrinevikDb = New System.Windows.Forms.Label()
        Me.lblPrinevikDir = New System.Windows.Forms.Label()
        Me.txtUrl = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.llTest = New System.Windows.Forms.LinkLabel()
        Me.txtEmailFrom = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtPIVA = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTelefono = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtProv = New System.Windows.Forms.TextBox()
        Me.txtComune = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCap = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtIndirizzo = New System.Windows.Forms.TextBox()
        Me.txtRag2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtRag1 = New System.Windows.Forms.TextBox()
        Me.cbTipoUtente = New System.Windows.Forms.ComboBox()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.btnAggiornaDestinazione = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnTestLogin = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.chkInviaOrdineAdAgente = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtEmailAgente = New System.Windows.Forms.TextBox()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.chkAutoUpdate = New System.Windows.Forms.CheckBox()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtNome
        '
        Me.txtNome.Location = New System.Drawing.Point(80, 79)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(297, 21)
        Me.txtNome.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 83)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Nome"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(80, 53)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(297, 21)
        Me.txtPassword.TabIndex = 3
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Password"
        '
        'txtUtente
        '
        Me.txtUtente.Location = New System.Drawing.Point(80, 27)
        Me.txtUtente.Name = "txtUtente"
        Me.txtUtente.Size = New System.Drawing.Size(297, 21)
        Me.txtUtente.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Utente"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(5, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 13)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "Url DNN"
        '
        'txtUrlDNN
        '
        Me.txtUrlDNN.Location = New System.Drawing.Point(68, 59)
        Me.txtUrlDNN.Name = "txtUrlDNN"
        Me.txtUrlDNN.Size = New System.Drawing.Size(297, 21)
        Me.txtUrlDNN.TabIndex = 8
        '
        'txtConfig
        '
        Me.txtConfig.Location = New System.Drawing.Point(68, 137)
        Me.txtConfig.Name = "txtConfig"
        Me.txtConfig.ReadOnly = True
        Me.txtConfig.Size = New System.Drawing.Size(297, 21)
        Me.txtConfig.TabIndex = 7
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(5, 140)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Config"
        '
        'txtPrinevikDbPath
        '
        Me.txtPrinevikDbPath.Location = New System.Drawing.Point(68, 111)
        Me.txtPrinevikDbPath.Name = "txtPrinevikDbPath"
        Me.txtPrinevikDbPath.ReadOnly = True
        Me.txtPrinevikDbPath.Size = New System.Drawing.Size(297, 21)
        Me.txtPrinevikDbPath.TabIndex = 5
        '
        'txtPrinevikPath
        '
        Me.txtPrinevikPath.Location = New System.Drawing.Point(68, 85)
        Me.txtPrinevikPath.Name = "txtPrinevikPath"
        Me.txtPrinevikPath.ReadOnly = True
        Me.txtPrinevikPath.Size = New System.Drawing.Size(297, 21)
        Me.txtPrinevikPath.TabIndex = 3
        '
        'lblPrinevikDb
        '
        Me.lblPrinevikDb.AutoSize = True
        Me.lblPrinevikDb.Location = New System.Drawing.Point(5, 114)
        Me.lblPrinevikDb.Name = "lblPrinevikDb"
        Me.lblPrinevikDb.Size = New System.Drawing.Size(34, 13)
        Me.lblPrinevikDb.TabIndex = 4
        Me.lblPrinevikDb.Text = "PrinevikDb"
        '
        'lblPrinevikDir
        '
        Me.lblPrinevikDir.AutoSize = True
        Me.lblPrinevikDir.Location = New System.Drawing.Point(5, 88)
        Me.lblPrinevikDir.Name = "lblPrinevikDir"
        Me.lblPrinevikDir.Size = New System.Drawing.Size(21, 13)
        Me.lblPrinevikDir.TabIndex = 2
        Me.lblPrinevikDir.Text = "Prinevik"
        '
        'txtUrl
        '
        Me.txtUrl.Location = New System.Drawing.Point(68, 33)
        Me.txtUrl.Name = "txtUrl"
        Me.txtUrl.Size = New System.Drawing.Size(297, 21)
        Me.txtUrl.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Url"
        '
        'btnSalva
        '
        Me.btnSalva.Location = New System.Drawing.Point(727, 458)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(75, 23)
        Me.btnSalva.TabIndex = 4
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnEsci
        '
        Me.btnEsci.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEsci.Location = New System.Drawing.Point(646, 458)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(75, 23)
        Me.btnEsci.TabIndex = 5
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.UseVisualStyleBackColor = True
        '
        'llTest
        '
        Me.llTest.AutoSize = True
        Me.llTest.Location = New System.Drawing.Point(282, 67)
        Me.llTest.Name = "llTest"
        Me.llTest.Size = New System.Drawing.Size(80, 13)
        Me.llTest.TabIndex = 12
        Me.llTest.TabStop = True
        Me.llTest.Text = "Test invio email"
        '
        'txtEmailFrom
        '
        Me.txtEmailFrom.Location = New System.Drawing.Point(71, 36)
        Me.txtEmailFrom.MaxLength = 200
        Me.txtEmailFrom.Name = "txtEmailFrom"
        Me.txtEmailFrom.Size = New System.Drawing.Size(291, 21)
        Me.txtEmailFrom.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Email da:"
        '
        'txtPIVA
        '
        Me.txtPIVA.Location = New System.Drawing.Point(439, 132)
        Me.txtPIVA.MaxLength = 20
        Me.txtPIVA.Name = "txtPIVA"
        Me.txtPIVA.ReadOnly = True
        Me.txtPIVA.Size = New System.Drawing.Size(307, 21)
        Me.txtPIVA.TabIndex = 18
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(409, 135)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 13)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "P.IVA:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 135)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Email"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(69, 132)
        Me.txtEmail.MaxLength = 120
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ReadOnly = True
        Me.txtEmail.Size = New System.Drawing.Size(334, 21)
        Me.txtEmail.TabIndex = 16
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(409, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 13)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Fax"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(439, 106)
        Me.txtFax.MaxLength = 60
        Me.txtFax.Name = "txtFax"
        Me.txtFax.ReadOnly = True
        Me.txtFax.Size = New System.Drawing.Size(307, 21)
        Me.txtFax.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 109)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Telefono"
        '
        'txtTelefono
        '
        Me.txtTelefono.Location = New System.Drawing.Point(69, 106)
        Me.txtTelefono.MaxLength = 60
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.ReadOnly = True
        Me.txtTelefono.Size = New System.Drawing.Size(334, 21)
        Me.txtTelefono.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(637, 83)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Prov"
        '
        'txtProv
        '
        Me.txtProv.Location = New System.Drawing.Point(672, 80)
        Me.txtProv.MaxLength = 5
        Me.txtProv.Name = "txtProv"
        Me.txtProv.ReadOnly = True
        Me.txtProv.Size = New System.Drawing.Size(74, 21)
        Me.txtProv.TabIndex = 10
        '
        'txtComune
        '
        Me.txtComune.Location = New System.Drawing.Point(201, 80)
        Me.txtComune.MaxLength = 120
        Me.txtComune.Name = "txtComune"
        Me.txtComune.ReadOnly = True
        Me.txtComune.Size = New System.Drawing.Size(430, 21)
        Me.txtComune.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(149, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Comune"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "CAP"
        '
        'txtCap
        '
        Me.txtCap.Location = New System.Drawing.Point(69, 80)
        Me.txtCap.MaxLength = 12
        Me.txtCap.Name = "txtCap"
        Me.txtCap.ReadOnly = True
        Me.txtCap.Size = New System.Drawing.Size(74, 21)
        Me.txtCap.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Indirizzo"
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Location = New System.Drawing.Point(69, 54)
        Me.txtIndirizzo.MaxLength = 80
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.ReadOnly = True
        Me.txtIndirizzo.Size = New System.Drawing.Size(677, 21)
        Me.txtIndirizzo.TabIndex = 4
        '
        'txtRag2
        '
        Me.txtRag2.Location = New System.Drawing.Point(449, 28)
        Me.txtRag2.MaxLength = 80
        Me.txtRag2.Name = "txtRag2"
        Me.txtRag2.ReadOnly = True
        Me.txtRag2.Size = New System.Drawing.Size(297, 21)
        Me.txtRag2.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Ditta"
        '
        'txtRag1
        '
        Me.txtRag1.Location = New System.Drawing.Point(69, 28)
        Me.txtRag1.MaxLength = 255
        Me.txtRag1.Name = "txtRag1"
        Me.txtRag1.ReadOnly = True
        Me.txtRag1.Size = New System.Drawing.Size(374, 21)
        Me.txtRag1.TabIndex = 1
        '
        'cbTipoUtente
        '
        Me.cbTipoUtente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoUtente.FormattingEnabled = True
        Me.cbTipoUtente.Location = New System.Drawing.Point(5, 48)
        Me.cbTipoUtente.Name = "cbTipoUtente"
        Me.cbTipoUtente.Size = New System.Drawing.Size(243, 21)
        Me.cbTipoUtente.TabIndex = 0
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 12)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(796, 440)
        Me.XtraTabControl1.TabIndex = 7
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(790, 412)
        Me.XtraTabPage1.Text = "Autenticazione"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.btnAggiornaDestinazione)
        Me.GroupControl3.Controls.Add(Me.txtPIVA)
        Me.GroupControl3.Controls.Add(Me.Label5)
        Me.GroupControl3.Controls.Add(Me.Label13)
        Me.GroupControl3.Controls.Add(Me.txtRag1)
        Me.GroupControl3.Controls.Add(Me.Label12)
        Me.GroupControl3.Controls.Add(Me.txtRag2)
        Me.GroupControl3.Controls.Add(Me.txtEmail)
        Me.GroupControl3.Controls.Add(Me.txtIndirizzo)
        Me.GroupControl3.Controls.Add(Me.Label11)
        Me.GroupControl3.Controls.Add(Me.Label6)
        Me.GroupControl3.Controls.Add(Me.txtFax)
        Me.GroupControl3.Controls.Add(Me.txtCap)
        Me.GroupControl3.Controls.Add(Me.Label10)
        Me.GroupControl3.Controls.Add(Me.Label7)
        Me.GroupControl3.Controls.Add(Me.txtTelefono)
        Me.GroupControl3.Controls.Add(Me.Label8)
        Me.GroupControl3.Controls.Add(Me.Label9)
        Me.GroupControl3.Controls.Add(Me.txtComune)
        Me.GroupControl3.Controls.Add(Me.txtProv)
        Me.GroupControl3.Location = New System.Drawing.Point(8, 163)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(779, 194)
        Me.GroupControl3.TabIndex = 19
        Me.GroupControl3.Text = "Anagrafica (solo per Distributori)"
        '
        'btnAggiornaDestinazione
        '
        Me.btnAggiornaDestinazione.Location = New System.Drawing.Point(651, 166)
        Me.btnAggiornaDestinazione.Name = "btnAggiornaDestinazione"
        Me.btnAggiornaDestinazione.Size = New System.Drawing.Size(95, 23)
        Me.btnAggiornaDestinazione.TabIndex = 19
        Me.btnAggiornaDestinazione.Text = "Aggiorna i dati"
        Me.btnAggiornaDestinazione.Visible = False
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.cbTipoUtente)
        Me.GroupControl2.Location = New System.Drawing.Point(426, 15)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(361, 142)
        Me.GroupControl2.TabIndex = 7
        Me.GroupControl2.Text = "Tipo utente"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnTestLogin)
        Me.GroupControl1.Controls.Add(Me.txtNome)
        Me.GroupControl1.Controls.Add(Me.Label16)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Controls.Add(Me.txtPassword)
        Me.GroupControl1.Controls.Add(Me.txtUtente)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Location = New System.Drawing.Point(8, 15)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(412, 142)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Login"
        '
        'btnTestLogin
        '
        Me.btnTestLogin.Location = New System.Drawing.Point(302, 106)
        Me.btnTestLogin.Name = "btnTestLogin"
        Me.btnTestLogin.Size = New System.Drawing.Size(75, 23)
        Me.btnTestLogin.TabIndex = 6
        Me.btnTestLogin.Text = "Test"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GroupControl8)
        Me.XtraTabPage2.Controls.Add(Me.GroupControl6)
        Me.XtraTabPage2.Controls.Add(Me.GroupControl5)
        Me.XtraTabPage2.Controls.Add(Me.GroupControl4)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(790, 412)
        Me.XtraTabPage2.Text = "Posta e Servizi"
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.chkInviaOrdineAdAgente)
        Me.GroupControl8.Controls.Add(Me.Label15)
        Me.GroupControl8.Controls.Add(Me.txtEmailAgente)
        Me.GroupControl8.Location = New System.Drawing.Point(402, 126)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(376, 106)
        Me.GroupControl8.TabIndex = 7
        Me.GroupControl8.Text = "Ordini (solo per distributori)"
        '
        'chkInviaOrdineAdAgente
        '
        Me.chkInviaOrdineAdAgente.AutoSize = True
        Me.chkInviaOrdineAdAgente.Location = New System.Drawing.Point(8, 35)
        Me.chkInviaOrdineAdAgente.Name = "chkInviaOrdineAdAgente"
        Me.chkInviaOrdineAdAgente.Size = New System.Drawing.Size(243, 17)
        Me.chkInviaOrdineAdAgente.TabIndex = 8
        Me.chkInviaOrdineAdAgente.Text = "Invia l'ordine al mio Agente anzichè a Bridevik"
        Me.chkInviaOrdineAdAgente.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(5, 71)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Email agente:"
        '
        'txtEmailAgente
        '
        Me.txtEmailAgente.Location = New System.Drawing.Point(90, 68)
        Me.txtEmailAgente.MaxLength = 200
        Me.txtEmailAgente.Name = "txtEmailAgente"
        Me.txtEmailAgente.Size = New System.Drawing.Size(272, 21)
        Me.txtEmailAgente.TabIndex = 7
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.chkAutoUpdate)
        Me.GroupControl6.Location = New System.Drawing.Point(15, 224)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(376, 75)
        Me.GroupControl6.TabIndex = 6
        Me.GroupControl6.Text = "Aggiornamenti"
        '
        'chkAutoUpdate
        '
        Me.chkAutoUpdate.AutoSize = True
        Me.chkAutoUpdate.Location = New System.Drawing.Point(8, 38)
        Me.chkAutoUpdate.Name = "chkAutoUpdate"
        Me.chkAutoUpdate.Size = New System.Drawing.Size(251, 17)
        Me.chkAutoUpdate.TabIndex = 9
        Me.chkAutoUpdate.Text = "Chiedi se aggiornare automaticamente all'avvio"
        Me.chkAutoUpdate.UseVisualStyleBackColor = True
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.Label14)
        Me.GroupControl5.Controls.Add(Me.txtEmailFrom)
        Me.GroupControl5.Controls.Add(Me.llTest)
        Me.GroupControl5.Location = New System.Drawing.Point(402, 12)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(376, 106)
        Me.GroupControl5.TabIndex = 4
        Me.GroupControl5.Text = "Posta"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.Label20)
        Me.GroupControl4.Controls.Add(Me.Label4)
        Me.GroupControl4.Controls.Add(Me.txtUrlDNN)
        Me.GroupControl4.Controls.Add(Me.txtUrl)
        Me.GroupControl4.Controls.Add(Me.txtConfig)
        Me.GroupControl4.Controls.Add(Me.lblPrinevikDir)
        Me.GroupControl4.Controls.Add(Me.Label17)
        Me.GroupControl4.Controls.Add(Me.lblPrinevikDb)
        Me.GroupControl4.Controls.Add(Me.txtPrinevikDbPath)
        Me.GroupControl4.Controls.Add(Me.txtPrinevikPath)
        Me.GroupControl4.Location = New System.Drawing.Point(15, 12)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(376, 206)
        Me.GroupControl4.TabIndex = 3
        Me.GroupControl4.Text = "Web service"
        '
        'ImpostazioniDialog
        '
        Me.AcceptButton = Me.btnSalva
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnEsci
        Me.ClientSize = New System.Drawing.Size(820, 493)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.btnEsci)
        Me.Controls.Add(Me.btnSalva)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "ImpostazioniDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazioni"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUtente As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUrl As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents txtRag2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtRag1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtIndirizzo As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtProv As System.Windows.Forms.TextBox
    Friend WithEvents txtComune As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCap As System.Windows.Forms.TextBox
    Friend WithEvents txtPIVA As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblPrinevikDb As System.Windows.Forms.Label
    Friend WithEvents lblPrinevikDir As System.Windows.Forms.Label
    Friend WithEvents txtPrinevikDbPath As System.Windows.Forms.TextBox
    Friend WithEvents txtPrinevikPath As System.Windows.Forms.TextBox
    Friend WithEvents txtConfig As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents llTest As System.Windows.Forms.LinkLabel
    Friend WithEvents cbTipoUtente As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtUrlDNN As System.Windows.Forms.TextBox
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnTestLogin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnAggiornaDestinazione As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkInviaOrdineAdAgente As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtEmailAgente As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoUpdate As System.Windows.Forms.CheckBox

End Class
