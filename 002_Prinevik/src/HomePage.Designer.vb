<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HomePage
    Inherits Prinevik.TemplateForm20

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
        Me.wbHome = New System.Windows.Forms.WebBrowser()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'wbHome
        '
        Me.wbHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbHome.Location = New System.Drawing.Point(0, 0)
        Me.wbHome.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbHome.Name = "wbHome"
        Me.wbHome.Size = New System.Drawing.Size(612, 326)
        Me.wbHome.TabIndex = 0
        Me.wbHome.Url = New System.Uri("", System.UriKind.Relative)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.wbHome)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(612, 326)
        Me.Panel2.TabIndex = 3
        '
        'HomePage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(612, 326)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "HomePage"
        Me.Text = "HomePage"
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wbHome As System.Windows.Forms.WebBrowser
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
