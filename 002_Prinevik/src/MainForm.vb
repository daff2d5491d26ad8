' Hosts the application's child windows as an MDI parent and shows version and last-update
' information in the status bar. Each navigation link opens one child form, keeping a single
' instance per kind in a field. A FormClosed handler, attached when the form is created, sets that
' field back to Nothing so the next click builds a new form. UpdateStatusBar reformats the
' last-update label from settings whenever it is called.
Imports PrilavelUtil2.MsgBoxManager
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar

Public Class MainForm

    'binding/form childs
    Dim cliForm As clientiForm
    Dim ordForm As ordineForm
    Dim ordsForm As ordiniForm
    Dim sincForm As sincroForm
    Dim settForm As ImpostazioniDialog

#Region "     xxx_forms"

    Private Sub MainForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        tsVersione.Text = String.Format(tsVersione.Text, _
                                        My.Application.Info.Version.Major, _
                                        My.Application.Info.Version.Minor, _
                                        My.Application.Info.Version.Build, _
                                        My.Application.Info.Version.Revision)

        ' The template is read from Tag rather than Text, so the label can be reformatted again
        ' later without losing its placeholders.
        tsUpdated.Text = String.Format(tsUpdated.Tag.ToString, My.Settings.LastUpdated.ToShortDateString)

    End Sub

#Region "GoToForm"

    ''' <summary>
    ''' A form is created only when its field is Nothing; otherwise the open instance is brought to
    ''' the front instead of being duplicated.
    ''' </summary>
    Private Sub nbiClientiElenco_LinkClicked(sender As System.Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbiClientiElenco.LinkClicked
        If cliForm Is Nothing Then
            cliForm = New clientiForm
            ' The handler is added only at creation, so each instance gets exactly one handler to
            ' clear the field when it closes.
            AddHandler cliForm.FormClosed, AddressOf cliForm_FormClosed
        End If
        cliForm.MdiParent = Me
        cliForm.WindowState = FormWindowState.Maximized
        cliForm.Show()
        cliForm.BringToFront()
    End Sub

    Private Sub nbiNuovoOrdine_LinkClicked(sender As System.Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbiNuovoOrdine.LinkClicked
        ' The wait cursor covers construction and first display of the order form, which this link
        ' alone does.
        Me.Cursor = Cursors.WaitCursor
        If ordForm Is Nothing Then
            ordForm = New ordineForm
            AddHandler ordForm.FormClosed, AddressOf ordForm_FormClosed
        End If
        ordForm.MdiParent = Me
        ordForm.WindowState = FormWindowState.Maximized
        ordForm.Show()
        ordForm.BringToFront()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub nbiElencoOrdini_LinkClicked(sender As System.Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbiElencoOrdini.LinkClicked
        If ordsForm Is Nothing Then
            ordsForm = New ordiniForm
            AddHandler ordsForm.FormClosed, AddressOf ordsForm_FormClosed
        End If
        ordsForm.MdiParent = Me
        ordsForm.WindowState = FormWindowState.Maximized
        ordsForm.Show()
        ordsForm.BringToFront()
    End Sub

    Private Sub nbiSincronizza_LinkClicked(sender As System.Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbiSincronizza.LinkClicked
        If sincForm Is Nothing Then
            sincForm = New sincroForm
            AddHandler sincForm.FormClosed, AddressOf sincForm_FormClosed
        End If
        sincForm.MdiParent = Me
        sincForm.WindowState = FormWindowState.Maximized
        sincForm.Show()
        sincForm.BringToFront()
    End Sub

    Private Sub nbiHelp_LinkClicked(sender As System.Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbiHelp.LinkClicked
        Try
            ' Opens the help page through the shell's default handler; any failure is reported
            ' with the ProcFail message instead of propagating.
            System.Diagnostics.Process.Start("http://help.ordini-online.example/Help/home.htm")
        Catch ex As Exception
            ShowMessage(msgToShow.ProcFail, ex)
        End Try

    End Sub

    Private Sub nbiImpostazioni_LinkClicked(sender As System.Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbiImpostazioni.LinkClicked
        If settForm Is Nothing Then
            ' The settings dialog is hosted as a maximized MDI child like the other forms, not
            ' shown modally.
            settForm = New ImpostazioniDialog
            AddHandler settForm.FormClosed, AddressOf settForm_FormClosed
        End If
        settForm.MdiParent = Me
        settForm.WindowState = FormWindowState.Maximized
        settForm.Show()
        settForm.BringToFront()
    End Sub

    Private Sub miEsci_Click(sender As System.Object, e As System.EventArgs) Handles miEsci.Click
        Application.Exit()
    End Sub

#End Region

#Region "ResetForm"

    ''' <summary>
    ''' A form closed after Show cannot be shown again, so dropping the reference makes the next
    ''' link click construct a fresh one.
    ''' </summary>
    Private Sub cliForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        cliForm = Nothing
    End Sub

    Private Sub ordForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        ordForm = Nothing
    End Sub

    Private Sub ordsForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        ordsForm = Nothing
    End Sub

    Private Sub sincForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        sincForm = Nothing
    End Sub

    Private Sub settForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        settForm = Nothing
    End Sub

#End Region

#End Region

#Region "xxx Public Interface"

    ''' <summary>
    ''' Reapplies the Tag template to the current LastUpdated setting, so a changed date is shown
    ''' without reloading the form.
    ''' </summary>
    Public Sub UpdateStatusBar()
        tsUpdated.Text = String.Format(tsUpdated.Tag.ToString, My.Settings.LastUpdated.ToShortDateString)
    End Sub

#End Region

End Class
