<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sincroForm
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
        Me.lblTitolo = New DevExpress.XtraEditors.LabelControl()
        Me.pbAvanzamento = New System.Windows.Forms.ProgressBar()
        Me.txtEsito = New DevExpress.XtraEditors.MemoEdit()
        Me.btnAggiorna = New DevExpress.XtraEditors.SimpleButton()
        Me.btnChiudi = New DevExpress.XtraEditors.SimpleButton()
        Me.bwSincro = New System.ComponentModel.BackgroundWorker()
        CType(Me.txtEsito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitolo
        '
        Me.lblTitolo.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitolo.Location = New System.Drawing.Point(12, 12)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(560, 24)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Aggiornamento dei dati dal server"
        '
        'pbAvanzamento
        '
        Me.pbAvanzamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbAvanzamento.Location = New System.Drawing.Point(12, 44)
        Me.pbAvanzamento.Maximum = 6
        Me.pbAvanzamento.Name = "pbAvanzamento"
        Me.pbAvanzamento.Size = New System.Drawing.Size(560, 20)
        Me.pbAvanzamento.TabIndex = 1
        '
        'txtEsito
        '
        Me.txtEsito.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEsito.Location = New System.Drawing.Point(12, 72)
        Me.txtEsito.Name = "txtEsito"
        Me.txtEsito.Properties.ReadOnly = True
        Me.txtEsito.Size = New System.Drawing.Size(560, 240)
        Me.txtEsito.TabIndex = 2
        '
        'btnAggiorna
        '
        Me.btnAggiorna.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiorna.Location = New System.Drawing.Point(386, 322)
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.Size = New System.Drawing.Size(90, 26)
        Me.btnAggiorna.TabIndex = 3
        Me.btnAggiorna.Text = "Aggiorna"
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.Location = New System.Drawing.Point(482, 322)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(90, 26)
        Me.btnChiudi.TabIndex = 4
        Me.btnChiudi.Text = "Chiudi"
        '
        'bwSincro
        '
        Me.bwSincro.WorkerReportsProgress = True
        '
        'sincroForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 360)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.btnAggiorna)
        Me.Controls.Add(Me.txtEsito)
        Me.Controls.Add(Me.pbAvanzamento)
        Me.Controls.Add(Me.lblTitolo)
        Me.Name = "sincroForm"
        Me.Text = "Aggiornamenti"
        CType(Me.txtEsito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitolo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbAvanzamento As System.Windows.Forms.ProgressBar
    Friend WithEvents txtEsito As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnAggiorna As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnChiudi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bwSincro As System.ComponentModel.BackgroundWorker
End Class
