' A line passes through here from choice to storage. The article lookup is bound to article codes
' (CDART), and choosing one fills the entry fields. NuovaRiga turns those fields into a RigaInfo
' once the quantity rules pass: at least 1, and a multiple of QtaMinima when the article has one.
' Grid edits of Qta are held to the same rules. A promotion's extra discount is copied into
' Sconto2 of its lines before ScriviRighe writes them on the caller's open connection.
' ProponiInvioEStampa works from the saved order's id, so it comes after the write.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports PrilavelUtil2.MsgBoxManager

''' <summary>
''' The order lines as ordineForm and EditOrdineForm edit them: the chosen article's details, the
''' checks of a new line and of a changed quantity, the promotion discount, the lines written to
''' RIGHEORDINI and the questions that follow a save.
''' </summary>
Friend Module RigheOrdine

    ''' <summary>
    ''' Adds a whole-row rule: a line turns red when Qta exceeds Giacenza and Composto is 0, e.g.
    ''' Qta 5 with Giacenza 3. A composed article (Composto True) never turns red. Each call adds
    ''' another rule to the view.
    ''' </summary>
    Public Sub ColoraGiacenza(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim fc As New DevExpress.XtraGrid.StyleFormatCondition()
        fc.ApplyToRow = True
        fc.Appearance.BackColor = Color.Red
        fc.Appearance.Options.UseBackColor = True
        fc.Appearance.Options.HighPriority = True
        fc.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        fc.Expression = "Qta > Giacenza AND Composto=0"
        view.FormatConditions.Add(fc)
    End Sub

    ''' <summary>
    ''' CDART is both shown and returned, so EditValue is the article code that MostraArticolo and
    ''' NuovaRiga read.
    ''' </summary>
    Public Sub MostraListino(lkpListino As LookUpEdit, listino As Object)
        lkpListino.Properties.DataSource = listino
        lkpListino.Properties.DisplayMember = "CDART"
        lkpListino.Properties.ValueMember = "CDART"
        lkpListino.Properties.NullText = "[Seleziona il codice articolo]"
        lkpListino.Enabled = True
    End Sub

    ''' <summary>
    ''' Shows DESCRIZIONE but returns PROMOID, the value ApplicaScontoPromo compares with each
    ''' line's Promo.
    ''' </summary>
    Public Sub MostraPromo(lkpPromo As LookUpEdit, promo As Object)
        lkpPromo.Properties.DataSource = promo
        lkpPromo.Properties.DisplayMember = "DESCRIZIONE"
        lkpPromo.Properties.ValueMember = "PROMOID"
        lkpPromo.Properties.NullText = "[Seleziona promo]"

        lkpPromo.Enabled = True
    End Sub

    ''' <summary>
    ''' Clears the article fields between choices. Sconto1 restarts at 0.5, not 0, and the quantity
    ''' is left to MostraArticolo.
    ''' </summary>
    Public Sub PulisciArticolo(lblDescrizione As LabelControl, lblGiacenza As LabelControl, lblPromo As LabelControl, txtUM As TextEdit,
                        txtPrezzo As TextEdit, txtSconto1 As TextEdit, txtSconto2 As TextEdit, txtScExtra As TextEdit)
        lblDescrizione.Text = String.Empty
        lblGiacenza.Text = String.Empty
        lblPromo.Text = String.Empty
        txtUM.Reset()
        txtPrezzo.EditValue = 0D
        txtSconto1.EditValue = 0.5D
        txtSconto2.EditValue = 0D
        txtScExtra.EditValue = 0D
    End Sub

    ''' <summary>
    ''' Fills the fields from the LISTINO row with the chosen code. With no row nothing changes, and
    ''' with several rows the last one read wins.
    ''' </summary>
    Public Sub MostraArticolo(lkpListino As LookUpEdit, lblDescrizione As LabelControl, txtUM As TextEdit, txtPrezzo As TextEdit, txtQta As TextEdit,
                       lblGiacenza As LabelControl, lblPromo As LabelControl, giacenza As DevExpress.XtraLayout.LayoutControlItem)
        ' Nothing chosen: the fields keep their values.
        If lkpListino.EditValue Is Nothing Then Exit Sub
        Dim dtArticolo As New DataTable("listino")
        Dim pSearch As New OleDbParameter

        With pSearch
            .DbType = DbType.String
            .Value = lkpListino.EditValue.ToString()
        End With

        Using DbConn As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmdArticolo As New OleDbCommand("SELECT * FROM LISTINO WHERE CDART=?", DbConn)
            cmdArticolo.Parameters.Add(pSearch)

            DbConn.Open()

            Dim reader As OleDbDataReader = cmdArticolo.ExecuteReader()

            While reader.Read()
                lblDescrizione.Text = reader("DESCRIZIONE").ToString()
                txtUM.Text = reader("UM").ToString()
                txtPrezzo.Text = reader("PREZZO").ToString()
                lblGiacenza.Text = reader("GIACENZA2").ToString() & " (" & CDate(reader("DATA")).ToString("dd/MM/yy") & ")"
                ' Warns when DATA plus the day limit falls before today. With a limit of 30, stock
                ' dated 31 days ago warns and stock dated 30 days ago does not. The Else clears
                ' any warning left by the previous article.
                If DateAdd(DateInterval.Day, OrdineService.NumeroGiorniPrimaDiAvvisoGiacenzaVecchia, CDate(reader("DATA"))) < Now.Date Then
                    giacenza.Image = My.Resources.messagebox_warning16x16
                    giacenza.OptionsToolTip.ToolTip = String.Format("Attenzione, giacenza non aggiornata da oltre {0} giorni", OrdineService.NumeroGiorniPrimaDiAvvisoGiacenzaVecchia)
                Else
                    giacenza.Image = Nothing
                    giacenza.OptionsToolTip.ToolTip = String.Empty
                End If
                lblPromo.Text = reader("DESCRPROMO").ToString()
                ' A null QTAMIN means no minimum and proposes 1. Otherwise the minimum itself is
                ' proposed, which passes NuovaRiga's multiple check.
                If IsDBNull(reader("QTAMIN")) Then
                    txtQta.Text = "1"
                Else
                    txtQta.Text = reader("QTAMIN").ToString()
                End If

            End While
            reader.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The line for the chosen article, quantity, price and discounts; Nothing, after telling the user,
    ''' when a check refuses it.
    ''' </summary>
    Public Function NuovaRiga(lkpListino As LookUpEdit, lblDescrizione As LabelControl, txtQta As TextEdit, txtPrezzo As TextEdit,
                       txtSconto1 As TextEdit, txtSconto2 As TextEdit, ByRef changed As Boolean) As RigaInfo
        ' No article chosen: returns Nothing without a message, unlike the refusals below.
        If lkpListino.EditValue Is Nothing Then Return Nothing

        ' An empty description means no LISTINO row filled the fields for this code, so the lookup
        ' is reopened for another choice.
        If String.IsNullOrEmpty(lblDescrizione.Text) Then
            ShowMessage("Seleziona un articolo.", MessageBoxIcon.Information, MessageBoxButtons.OK)
            lkpListino.ShowPopup()
            lkpListino.Focus()
            Return Nothing
        End If

        ' qta minima = 1
        If CInt(txtQta.EditValue) < 1 Then
            ShowMessage("Non è possibile inserire quantità minori di 1", MessageBoxIcon.Warning, MessageBoxButtons.OK)
            Return Nothing
        End If
        ' changed is set before the minimum-multiple check, so the caller sees True even when that
        ' check then refuses the line.
        changed = True

        Dim Cdart As String = lkpListino.EditValue.ToString()
        Dim ART As ArticoloInfo = OrdineService.GetArticolo(Cdart)
        Dim qta As Integer = CInt(txtQta.EditValue)

        'verifico quantita minima
        If If(ART.QtaMinima.HasValue, qta Mod ART.QtaMinima > 0, False) Then
            ' Refused when QtaMinima is set and the quantity is not a multiple of it. With a
            ' minimum of 10, 25 Mod 10 = 5 is refused and 30 passes.
            ShowMessage("QUANTITÀ ERRATA! L'articolo " & Cdart & " scelto prevede una quantità minima da ordinare.(Bisogna inserire multipli di " & ART.QtaMinima.Value.ToString & " !)", MessageBoxIcon.Exclamation, MessageBoxButtons.OK)
            Return Nothing
        End If

        Dim riga As New RigaInfo

        With riga
            .CdArt = ART.Cdart
            .Um = ART.Um
            .Descrizione = ART.Descrizione
            .Sconto1 = CDec(txtSconto1.EditValue)
            .Sconto2 = CDec(txtSconto2.EditValue)
            .Prezzo = CDec(txtPrezzo.EditValue)
            .Qta = CInt(txtQta.EditValue)
            If Not String.IsNullOrEmpty(ART.DescrPromo) Then
                .DescrPromo = ART.DescrPromo
            End If
            ' When PROMO's text is not a whole number (it is empty for DBNull), TryParse writes 0
            ' into Promo.
            Int32.TryParse(lkpListino.GetColumnValue("PROMO").ToString(), riga.Promo)
            .Peso = ART.Peso
            .Giacenza = ART.Giacenza
            ' Composto comes from the lowercase word 'composto' in GIACENZA2, because Contains is
            ' case-sensitive. This flag is what keeps such rows uncoloured in ColoraGiacenza.
            .Composto = ART.Giacenza2.Contains("composto")
            .QtaMinima = ART.QtaMinima
            .Note_Articolo = ""
        End With
        Return riga
    End Function

    ''' <summary>
    ''' Runs on every cell change of the grid but checks only Qta, with NuovaRiga's two rules. A
    ''' refused value is replaced in the row rather than cancelled.
    ''' </summary>
    Public Sub VerificaQuantitaRiga(view As DevExpress.XtraGrid.Views.Grid.GridView, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)

        If e.Column.FieldName <> "Qta" Then Exit Sub
        ' verifico che la cella cui sto lavorando sia la QTA
        Dim newValue As Integer = CInt(e.Value.ToString)

        ' qta minima = 1
        If newValue < 1 Then
            ShowMessage("Non è possibile inserire quantità minori di 1", MessageBoxIcon.Warning, MessageBoxButtons.OK)
            ' Writes back the positive value, e.g. -6 becomes 6 and 0 becomes 1. SetRowCellValue
            ' raises CellValueChanged again, so the new value goes through the checks below.
            view.SetRowCellValue(e.RowHandle, view.Columns("Qta"), Math.Max(Math.Abs(newValue), 1).ToString)
            Exit Sub
        End If

        ' verifico quantita minima
        Dim Cdart As String = view.GetRowCellValue(e.RowHandle, view.Columns("CdArt")).ToString
        Dim ART As ArticoloInfo = OrdineService.GetArticolo(Cdart)
        If If(ART.QtaMinima.HasValue, newValue Mod ART.QtaMinima > 0, False) Then
            ShowMessage("QUANTITÀ ERRATA! L'articolo " & Cdart & " prevede una quantità minima da ordinare.(Bisogna inserire multipli di " & ART.QtaMinima.Value.ToString & " !)", MessageBoxIcon.Warning, MessageBoxButtons.OK)
            ' A wrong multiple becomes the minimum itself, not the nearest multiple. With
            ' QtaMinima 6, 14 becomes 6, which passes when the write-back runs this handler again.
            view.SetRowCellValue(e.RowHandle, view.Columns("Qta"), ART.QtaMinima.Value.ToString)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Gives the lines of the chosen promotion its extra discount; False, after telling the user, when
    ''' no promotion is chosen or the discount is outside its range.
    ''' </summary>
    Public Function ApplicaScontoPromo(lkpPromo As LookUpEdit, txtScExtra As TextEdit, righe As List(Of RigaInfo)) As Boolean
        ' verifica presenza promo selezionata
        If lkpPromo.EditValue Is Nothing Then
            ShowMessage("Seleziona una promozione", MessageBoxIcon.Information, MessageBoxButtons.OK)
            Return False
        End If

        ' The extra discount is multiplied by 100 and compared with PROMOMIN and PROMOMAX, both
        ' inclusive. With limits 5 and 15, 0.10 gives 10 and passes, while 0.20 gives 20 and is
        ' refused.
        If Convert.ToDecimal(txtScExtra.EditValue) * 100 < Convert.ToDecimal(lkpPromo.GetColumnValue("PROMOMIN").ToString()) OrElse Convert.ToDecimal(txtScExtra.EditValue) * 100 > Convert.ToDecimal(lkpPromo.GetColumnValue("PROMOMAX").ToString()) Then
            ShowMessage($"Lo sconto consentito per la promozione {lkpPromo.Text} va da un minimo del {Convert.ToDecimal(lkpPromo.GetColumnValue("PROMOMIN")).ToString("#.00")}% ad un massimo del {Convert.ToDecimal(lkpPromo.GetColumnValue("PROMOMAX")).ToString("#.00")}%.", MessageBoxIcon.Information, MessageBoxButtons.OK)
            Return False
        End If

        ' applico sconto 
        For Each riga As RigaInfo In righe
            ' Overwrites Sconto2 only on lines whose Promo equals the chosen PROMOID, and the
            ' other lines keep theirs. Lines whose PROMO was read as 0 match only a promotion with
            ' id 0.
            If riga.Promo = Convert.ToInt32(lkpPromo.EditValue) Then
                riga.Sconto2 = CDec(txtScExtra.EditValue)
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Inserts one RIGHEORDINI row per line through a single reused command on the caller's
    ''' connection, which must already be open. OLE DB binds the 17 parameters by position, so their
    ''' order must match the column list.
    ''' </summary>
    Public Sub ScriviRighe(conn As OleDbConnection, idOrdine As Integer, righe As List(Of RigaInfo))
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("INSERT INTO RIGHEORDINI (IDORDINE,CDART,DESCRIZIONE,UM,QTA,PREZZO,SC1,SC2,PREZZONETTO,IMPORTONETTO,PROMO,POS,DESCRPROMO,PESO,GIACENZA,COMPOSTO,NOTE_ARTICOLO) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", conn)
        Dim riparam(16) As System.Data.OleDb.OleDbParameter
        riparam(0) = New OleDb.OleDbParameter
        riparam(1) = New OleDb.OleDbParameter
        riparam(2) = New OleDb.OleDbParameter
        riparam(3) = New OleDb.OleDbParameter
        riparam(4) = New OleDb.OleDbParameter
        ' The amount and discount parameters are typed Double with precision 18 and scale 2, or 4
        ' for SC1 and SC2. The other parameters get their type from the value set.
        riparam(5) = New OleDb.OleDbParameter("PREZZO", OleDb.OleDbType.Double, 0, ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "PREZZO", DataRowVersion.Current, Nothing)
        riparam(6) = New OleDb.OleDbParameter("SC1", OleDb.OleDbType.Double, 0, ParameterDirection.Input, False, CType(18, Byte), CType(4, Byte), "SC1", DataRowVersion.Current, Nothing)
        riparam(7) = New OleDb.OleDbParameter("SC2", OleDb.OleDbType.Double, 0, ParameterDirection.Input, False, CType(18, Byte), CType(4, Byte), "SC2", DataRowVersion.Current, Nothing)
        riparam(8) = New OleDb.OleDbParameter("PREZZONETTO", OleDb.OleDbType.Double, 0, ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "PREZZONETTO", DataRowVersion.Current, Nothing)
        riparam(9) = New OleDb.OleDbParameter("IMPORTONETTO", OleDb.OleDbType.Double, 0, ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "IMPORTONETTO", DataRowVersion.Current, Nothing)
        riparam(10) = New OleDb.OleDbParameter
        riparam(11) = New OleDb.OleDbParameter
        riparam(12) = New OleDb.OleDbParameter
        riparam(13) = New OleDb.OleDbParameter("PESO", OleDb.OleDbType.Double, 0, ParameterDirection.Input, False, CType(18, Byte), CType(2, Byte), "PESO", DataRowVersion.Current, Nothing)
        riparam(14) = New OleDb.OleDbParameter
        riparam(15) = New OleDb.OleDbParameter
        riparam(16) = New OleDb.OleDbParameter

        cmd.Parameters.AddRange(riparam)

        ' Positions start at 1 in list order, so the saved numbering follows the list as it
        ' stands. An empty list inserts nothing.
        Dim pos As Integer = 1
        For Each current As RigaInfo In righe
            riparam(0).Value = idOrdine
            riparam(1).Value = current.CdArt
            riparam(2).Value = current.Descrizione
            riparam(3).Value = current.Um
            riparam(4).Value = current.Qta
            riparam(5).Value = current.Prezzo
            riparam(6).Value = current.Sconto1
            riparam(7).Value = current.Sconto2
            riparam(8).Value = current.PrezzoNetto
            riparam(9).Value = current.ImportoNetto
            riparam(10).Value = current.Promo
            riparam(11).Value = pos
            riparam(12).Value = current.DescrPromo
            riparam(13).Value = current.Peso
            riparam(14).Value = current.Giacenza
            riparam(15).Value = current.Composto
            riparam(16).Value = current.Note_Articolo

            cmd.ExecuteNonQuery()
            pos += 1
        Next
    End Sub

    ''' <summary>
    ''' Asks two independent questions. Printing is offered whether the send was declined, succeeded
    ''' or failed, and a failure of either shows the full exception text instead of propagating.
    ''' </summary>
    Public Sub ProponiInvioEStampa(form As Form, idOrdine As Integer)
        If MessageBox.Show("Vuoi inviare adesso l'ordine ?", "Domanda", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The wait cursor covers only the send. The Catch restores the arrow before its
                ' message box, and Finally does so again.
                form.Cursor = Cursors.WaitCursor
                OrdineService.InviaOrdine(idOrdine)
            Catch ex As Exception
                form.Cursor = Cursors.Arrow
                MessageBox.Show("Operazione non conclusa correttamente." & vbCrLf & ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                form.Cursor = Cursors.Arrow
            End Try
        End If

        If MessageBox.Show("Vuoi stampare l'ordine ?", "Domanda", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                ' form.MdiParent is passed as is, and it is Nothing when the form is not an MDI
                ' child.
                OrdineService.StampaOrdinePdf(idOrdine, form.MdiParent)
            Catch ex As Exception
                MessageBox.Show("Operazione non conclusa correttamente." & vbCrLf & ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If

    End Sub

End Module
