Imports Prinevik.DnnService
Imports Prinevik.PrinevikService
Imports PrilavelUtil2
Imports System.Text.RegularExpressions

Public Class ImpostazioniDialog

    ''' <summary>
    ''' Login strategies tried in list order: both the test button and the save checks pick the
    ''' first one whose IsMatch accepts the user-type code. Adding a type to GetTipi therefore needs
    ''' a matching strategy here, or a NotImplementedException is raised.
    ''' </summary>
    Private ReadOnly _strategies As New List(Of ILoginStrategy) From {
            New LoginAgenteStrategy(),
            New LoginDistributoreStrategy()}

    ''' <summary>
    ''' Fills the form from three sources: user settings for connection and mail options, the local
    ''' customer record stored under the fixed code "-1" for the company details, and the runtime
    ''' for the database, startup and per-user config paths. Any failure shows one generic message
    ''' and leaves the remaining fields unfilled.
    ''' </summary>
    Private Sub ImpostazioniDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            txtUtente.Text = My.Settings.utente
            txtPassword.Text = My.Settings.password
            txtUrl.Text = My.Settings.WebService
            txtUrlDNN.Text = My.Settings.WebServiceDNN
            txtEmailFrom.Text = My.Settings.emailFrom
            txtNome.Text = My.Settings.nome
            chkAutoUpdate.Checked = My.Settings.AutoUpdate
            chkInviaOrdineAdAgente.Checked = My.Settings.InviaOrdineAdAgente
            txtEmailAgente.Text = My.Settings.emailAgente

            ' The same "-1" code is written back by Salva, so load and save always address one
            ' local record.
            Dim cliente = ClienteService.GetCliente("-1")
            txtRag1.Text = cliente.RAG_SOC_CF
            txtRag2.Text = cliente.RAG_SOC_CF_INT
            txtIndirizzo.Text = cliente.INDI_CF
            txtCap.Text = cliente.CAP_CF
            txtComune.Text = cliente.COMUNE_CF
            txtProv.Text = cliente.PROVINCIA_CF
            txtTelefono.Text = cliente.TEL_CF
            txtFax.Text = cliente.FAX_CF
            txtEmail.Text = cliente.E_MAIL_CF
            txtPIVA.Text = cliente.P_IVA_CF

            txtPrinevikDbPath.Text = My.Application.DbFilePath
            txtPrinevikPath.Text = Application.StartupPath

            ' Opening the PerUserRoamingAndLocal level gives the path of the user.config file that
            ' My.Settings.Save writes to, shown here so the user can locate it.
            Dim config = System.Configuration.ConfigurationManager.OpenExeConfiguration(System.Configuration.ConfigurationUserLevel.PerUserRoamingAndLocal)
            txtConfig.Text = config.FilePath

            ' DisplayMember and ValueMember are set after the data source, and the saved type code
            ' is selected last, so SelectedValue matches against the "A"/"D" values from GetTipi.
            cbTipoUtente.DataSource = GetTipi()
            cbTipoUtente.DisplayMember = "Descrizione"
            cbTipoUtente.ValueMember = "ID"
            cbTipoUtente.SelectedValue = My.Settings.TipoUtente

            ' Runs only after every field has been filled from settings and the customer record.
            SetChangeWatch()

        Catch ex As Exception
            MsgBoxManager.ShowMessage(MsgBoxManager.msgToShow.ProcFail, ex)
        End Try
    End Sub

    ''' <summary>
    ''' When there are unsaved changes, the prompt's answer decides: Cancel keeps the dialog open,
    ''' Yes saves and stays open if the save fails, and any other answer closes without saving.
    ''' </summary>
    Private Sub ImpostazioniDialog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If HasChanged Then
            Dim result = MsgBoxManager.ShowMessage(MsgBoxManager.msgToShow.SaveData)
            If result = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            ElseIf result = Windows.Forms.DialogResult.Yes Then
                If Not Salva() Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates, then writes settings and the local customer record. It returns True only when all
    ''' steps succeed. If anything throws, the catch shows the error and the function falls through
    ''' to its default False, which makes both callers keep the dialog open.
    ''' </summary>
    Private Function Salva() As Boolean
        Try
            ' Validation comes first, so a failed check leaves both the settings and the customer
            ' record untouched.
            If Not Controlli() Then
                Return False
            End If

            My.Settings.utente = txtUtente.Text
            My.Settings.password = txtPassword.Text
            My.Settings.WebService = txtUrl.Text
            My.Settings.WebServiceDNN = txtUrlDNN.Text
            My.Settings.nome = txtNome.Text
            My.Settings.emailFrom = txtEmailFrom.Text
            My.Settings.TipoUtente = cbTipoUtente.SelectedValue.ToString()
            My.Settings.AutoUpdate = chkAutoUpdate.Checked
            My.Settings.InviaOrdineAdAgente = chkInviaOrdineAdAgente.Checked
            My.Settings.emailAgente = txtEmailAgente.Text

            ' Save persists the values to the user config; Reload then re-reads them so later
            ' reads in the session see the stored state.
            My.Settings.Save()
            My.Settings.Reload()

            ' The whole record is rebuilt from the text boxes, so any field left empty on the form
            ' is saved empty.
            ClienteService.UpdateCliente(New ClienteInfo() With {.COD_CF = "-1",
                                                                 .RAG_SOC_CF = txtRag1.Text,
                                                                 .RAG_SOC_CF_INT = txtRag2.Text,
                                                                 .INDI_CF = txtIndirizzo.Text,
                                                                 .CAP_CF = txtCap.Text,
                                                                 .COMUNE_CF = txtComune.Text,
                                                                 .PROVINCIA_CF = txtProv.Text,
                                                                 .TEL_CF = txtTelefono.Text,
                                                                 .FAX_CF = txtFax.Text,
                                                                 .E_MAIL_CF = txtEmail.Text,
                                                                 .P_IVA_CF = txtPIVA.Text
                                                                }
                                         )

            ' Raised on every successful save, whether or not the auto-update checkbox changed.
            EventService.OnAutoUpdateChanged()
            ' Clearing the flag before Close stops FormClosing from asking again after btnSalva
            ' succeeds.
            HasChanged = False
            Return True

        Catch ex As Exception
            MsgBoxManager.ShowMessage(MsgBoxManager.msgToShow.ProcFail, ex)
        End Try
    End Function

    Private Sub btnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        If Salva() Then
            Me.Close()
        End If
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which reports the problem and focuses the
    ''' offending field. An empty sender or agent email passes the format checks because of the
    ''' Length &gt; 0 guards.
    ''' </summary>
    Private Function Controlli() As Boolean
        If txtEmailFrom.Text.Length > 0 AndAlso Not Regex.IsMatch(txtEmailFrom.Text, "^([\w-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$", RegexOptions.IgnoreCase) Then
            MsgBoxManager.ShowMessage("L'indirizzo email non è corretto.", MessageBoxIcon.Information, MessageBoxButtons.OK)
            txtEmailFrom.Focus()
            Return False
        ElseIf My.Settings.TipoUtente = "D" AndAlso cbTipoUtente.SelectedValue.ToString() = "A" AndAlso Not TestLogin("A", txtUtente.Text, txtPassword.Text) Then
            TaskDialogHelper.ShowInfoMessage("Per utilizzare PRINEVIK come Agente devi impostare i tuoi dati di accesso", Me)
            Return False
        ElseIf txtEmailAgente.Text.Length > 0 AndAlso Not Regex.IsMatch(txtEmailAgente.Text, "^([\w-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$", RegexOptions.IgnoreCase) Then
            MsgBoxManager.ShowMessage("L'indirizzo email Agente non è corretto.", MessageBoxIcon.Information, MessageBoxButtons.OK)
            txtEmailAgente.Focus()
            Return False
        ElseIf cbTipoUtente.SelectedValue.ToString() = "D" AndAlso chkInviaOrdineAdAgente.Checked AndAlso txtEmailAgente.Text.Length = 0 Then
            MsgBoxManager.ShowMessage("L'indirizzo email Agente non è corretto.", MessageBoxIcon.Information, MessageBoxButtons.OK)
            txtEmailAgente.Focus()
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Sends a test message from the sender address to itself through the DNN service, optionally
    ''' copying the fixed order address if the user answers Yes.
    ''' </summary>
    Private Sub llTest_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llTest.LinkClicked
        Try
            If txtEmailFrom.Text.Length > 0 AndAlso Not Regex.IsMatch(txtEmailFrom.Text, "^([\w-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$", RegexOptions.IgnoreCase) Then
                MsgBoxManager.ShowMessage("L'indirizzo email non è corretto.", MessageBoxIcon.Information, MessageBoxButtons.OK)
                txtEmailFrom.Focus()
                ' Exit Sub inside the Try still runs the Finally, so the cursor reset there also
                ' covers this early return.
                Exit Sub
            End If

            Dim email As New EmailMessageDto
            email.From = txtEmailFrom.Text
            email.[To] = New ArrayOfString() From {txtEmailFrom.Text}
            Dim answer = MessageBox.Show("Vuoi effettuare il test anche nei confronti di Bridevik (scelta consigliata)?", "Test invio email", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If answer = DialogResult.Yes Then
                email.Cc = New ArrayOfString() From {"ordini@bridevik.example"}
            End If

            email.Subject = "Test di invio mail da PRINEVIK"
            email.Body = "Se ricevi questa mail il test ha funzionato correttamente."

            Me.Cursor = Cursors.WaitCursor
            ' A failed send comes back as Success = False with an Error text, shown as an error
            ' box; only exceptions reach the generic failure message.
            Dim esito = PrinevikServiceFactory.CreaDnnService().AddEmailMessage(email)
            If esito.Success Then
                MessageBox.Show("Il test è stato eseguito correttamente.", "Test invio email", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MsgBoxManager.ShowMessage(esito.[Error], MessageBoxIcon.Error, MessageBoxButtons.OK)
            End If

        Catch ex As Exception
            MsgBoxManager.ShowMessage(MsgBoxManager.msgToShow.ProcFail, ex)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' The IDs "A" and "D" are the codes compared as literals in Controlli,
    ''' aggiornaAnagraficaCliente and My.Settings.TipoUtente.
    ''' </summary>
    Private Function GetTipi() As List(Of TipoUtenteInfo)
        Return New List(Of TipoUtenteInfo) From {
            New TipoUtenteInfo With {.Id = "A", .Descrizione = "Agente"},
            New TipoUtenteInfo With {.Id = "D", .Descrizione = "Distributore"}
            }
    End Function

    ''' <summary>
    ''' Tests the typed credentials with the strategy for the selected type. On success it greets
    ''' the user with the returned Msg and refreshes the company fields from the server.
    ''' </summary>
    Private Sub btnTestLogin_Click(sender As Object, e As EventArgs) Handles btnTestLogin.Click
        Try
            ' CStr turns a Nothing selection into Nothing, which no strategy is expected to match,
            ' so that case ends in the NotImplementedException shown by the catch.
            Dim strategy = _strategies.FirstOrDefault(Function(x) x.IsMatch(CStr(cbTipoUtente.SelectedValue)))
            If strategy Is Nothing Then Throw New NotImplementedException("Login strategy")

            Dim info = strategy.Login(txtUtente.Text, txtPassword.Text)
            If info.Retval Then
                TaskDialogHelper.ShowInfoMessage("Benvenuto " & info.Msg, Me)
                aggiornaAnagraficaCliente()
            Else
                TaskDialogHelper.ShowWarningMessage(info.Msg, Me)
            End If

        Catch ex As Exception
            TaskDialogHelper.ShowErrorMessage(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The silent variant used by Controlli. It shows only the failure warning or error and reports
    ''' the outcome as a Boolean, so any exception counts as a failed login.
    ''' </summary>
    Private Function TestLogin(tipoUtente As String, utente As String, password As String) As Boolean
        Try
            Dim strategy = _strategies.FirstOrDefault(Function(x) x.IsMatch(tipoUtente))
            If strategy Is Nothing Then Throw New NotImplementedException("Login strategy")

            Dim info = strategy.Login(utente, password)
            If info.Retval Then
                Return True
            Else
                TaskDialogHelper.ShowWarningMessage(info.Msg, Me)
                Return False
            End If

        Catch ex As Exception
            TaskDialogHelper.ShowErrorMessage(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' For "D" users it loads the customer record from the remote service using the typed user name
    ''' and the code derived from it. A missing record clears the address fields. Other types just
    ''' clear them. txtRag2 and txtPIVA are never touched here.
    ''' </summary>
    Private Sub aggiornaAnagraficaCliente()
        If cbTipoUtente.SelectedValue.ToString() = "D" Then
            Dim client = PrinevikServiceFactory.CreaPrinevikService()

            Try
                Me.Cursor = Cursors.WaitCursor
                Dim codCliente As String = ClienteService.CodiceClienteWrapper(txtUtente.Text)
                Dim cliente = client.GetCliente(txtUtente.Text, codCliente)

                If cliente IsNot Nothing Then
                    txtRag1.Text = cliente.RAG_SOC_CF
                    txtIndirizzo.Text = cliente.INDI_CF
                    txtCap.Text = cliente.CAP_CF
                    txtComune.Text = cliente.COMUNE_CF
                    txtProv.Text = cliente.PROVINCIA_CF
                    txtTelefono.Text = cliente.TEL_CF
                    txtFax.Text = cliente.FAX_CF
                    txtEmail.Text = cliente.E_MAIL_CF

                    TaskDialogHelper.ShowInfoMessage("I dati dell'anagrafica sono stati aggiornati", Me)
                Else
                    txtRag1.Text = ""
                    txtIndirizzo.Text = ""
                    txtCap.Text = ""
                    txtComune.Text = ""
                    txtProv.Text = ""
                    txtTelefono.Text = ""
                    txtFax.Text = ""
                    txtEmail.Text = ""

                    TaskDialogHelper.ShowWarningMessage("I dati dell'anagrafica non sono disponibili. Verifica le impostazioni di login", Me)
                End If
                ' The cursor is reset on both the success path and in the catch, since there is no
                ' Finally.
                Me.Cursor = Cursors.Arrow

            Catch ex As Exception
                Me.Cursor = Cursors.Arrow
                TaskDialogHelper.ShowErrorMessage(ex, Me)
            End Try

        Else
            txtRag1.Text = ""
            txtIndirizzo.Text = ""
            txtCap.Text = ""
            txtComune.Text = ""
            txtProv.Text = ""
            txtTelefono.Text = ""
            txtFax.Text = ""
            txtEmail.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' Replaces the address fields with the delivery destination found by the customer code and
    ''' destination number, both derived from the user name. A Nothing result leaves the fields
    ''' unchanged.
    ''' </summary>
    Private Sub btnAggiornaDestinazione_Click(sender As Object, e As EventArgs) Handles btnAggiornaDestinazione.Click
        Dim service = PrinevikServiceFactory.CreaPrinevikService()

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim result = service.GetDestinazione(ClienteService.CodiceClienteWrapper(txtUtente.Text), ClienteService.NumDestinazione(txtUtente.Text))
            ' Reset right after the call so the cursor is normal while the result messages are
            ' shown; the catch covers the case where the call throws.
            Me.Cursor = Cursors.Arrow

            If result IsNot Nothing Then
                txtRag1.Text = result.DesDestMerce
                txtIndirizzo.Text = result.IndiDestMerce
                txtCap.Text = result.CapDestMerce
                txtComune.Text = result.ComuneDestMerce
                txtProv.Text = result.ProvinciaDestMerce
                txtTelefono.Text = result.TelDestMerce
                txtFax.Text = result.FaxDestMerce
                txtEmail.Text = result.EmailDestMerce

                TaskDialogHelper.ShowInfoMessage("I dati dell'anagrafica sono stati aggiornati", Me)
            Else
                TaskDialogHelper.ShowWarningMessage("I dati dell'anagrafica non sono disponibili. Verifica le impostazioni di login", Me)
            End If

        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            TaskDialogHelper.ShowErrorMessage(ex, Me)
        End Try
    End Sub


End Class
