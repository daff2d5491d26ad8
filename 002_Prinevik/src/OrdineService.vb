' Sends, previews and manages orders kept in a local OleDb database. InviaOrdine drives the main
' path: it logs in with a strategy chosen by user type, loads the order with GetOrdine, builds a
' text body with PreviewOrdineTxt and a report with CreaOrdinePdf, and queues an email through one
' SOAP client. It then transcodes the order rows and destination for a second service and, when
' every step succeeds, flags the order with ImpostaComeInviato. Behaviour depends throughout on
' application settings read at each call: user type "A" or "D", credentials, addresses and the
' connection string. Each database method opens its own connection and releases it before
' returning.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports Prinevik.DnnService
Imports DevExpress.XtraPrinting.Preview
Imports System.Text.RegularExpressions
Imports System.ServiceModel
Imports Prinevik.PrinevikService

Public Class OrdineService

	Public Const NumeroGiorniPrimaDiAvvisoGiacenzaVecchia As Integer = 7

	'il due livelli
	Private Shared ReadOnly _strategies As New List(Of ILoginStrategy) From {
		New LoginAgenteStrategy(),
		New LoginDistributoreStrategy()
	}

	''' <summary>
	''' 0. autentica
	''' 1. apre la connessione verso mail server e verso finanzia web service
	''' 2. crea l'ordine in formato xls
	''' 3. e lo manda al webservice
	''' 4. clean up
	''' </summary>
	''' <param name="IDOrdine"></param>
	''' <returns>'true se ok, false se error</returns>
	''' <remarks></remarks>
	Public Shared Function InviaOrdine(ByVal IDOrdine As Integer) As Boolean

		'----------------------------------------------------------0. autentica
		Dim strategy As ILoginStrategy = _strategies.FirstOrDefault(Function(x) x.IsMatch(My.Settings.TipoUtente))
		' The first strategy in _strategies whose IsMatch accepts TipoUtente is used; an
		' unrecognised user type throws instead of returning False.
		If strategy Is Nothing Then
			Throw New NotImplementedException("Login strategy")
		End If

		' A failed login shows the service message and returns False before any service client is
		' created or the order is read.
		Dim loginMsg = strategy.Login(My.Settings.utente, My.Settings.password)
		If Not loginMsg.Retval Then
			TaskDialogHelper.ShowWarningMessageWithoutHandle($"Autenticazione fallita:{vbNewLine}{loginMsg.Msg}")
			Return False
		End If

		'----------------------------------------------------------2. apre la connessione verso mail server e verso finanzia web service
		Dim dnnManager As DnnService.PrinevikServiceSoapClient = PrinevikServiceFactory.CreaDnnService
		' Two SOAP clients are used: dnnManager only queues emails, and services only receives the
		' transcoded order rows.
		Dim services As PrinevikService.PrinevikServiceSoapClient = PrinevikServiceFactory.CreaPrinevikService

		'----------------------------------------------------------3. crea l'ordine in formato xls
		Dim Oggetto As String = String.Empty

			' Everything below needs the order header, its client and destination, so it is loaded
			' once and reused for the email body, the file name and the remote rows.
			Dim objOrdine As OrdineInfo = GetOrdine(IDOrdine)

			Dim msgTxt As String = PreviewOrdineTxt(objOrdine)
			Dim subjectIfOper As String = String.Empty

			Oggetto = "BRIDEVIK WEB: Ordine"

				' The report is built with its pages already generated, so it can be exported
				' straight to PDF and XLS below.
				Dim report As OrdineReport = CreaOrdinePdf(IDOrdine)

			Dim subjectFileNamePdfAttachmentBase As String = objOrdine.Cliente.RAG_SOC_CF + "_" + objOrdine.Numero

			' Rejects reserved device names (PRN, AUX, CLOCK$, NUL, CON, COMn, LPTn), optionally
			' followed by an extension, and names starting with a dot. It also rejects any name
			' containing control characters or \ ? * : " > < | /.
			Dim nomeFileRegex = New Regex("^(?!^(PRN|AUX|CLOCK\$|NUL|CON|COM\d|LPT\d|\..*)(\..+)?$)[^\x00-\x1f\\?*:\""><|/]+$")
			Dim match As Match = nomeFileRegex.Match(subjectFileNamePdfAttachmentBase)
			' For example, a company name "A/B Srl" with order number 12 gives "A/B Srl_12", which
			' fails because of the slash, so the attachments are named "12.pdf" and "12.xls".
			If Not match.Success Then
				'METODO SBRICCICO: prova  se nome file non valido: rimappa a numero e se non è valido allora accetta fault
				subjectFileNamePdfAttachmentBase = objOrdine.Numero
			End If


			Dim exportedPdfStream As MemoryStream = New MemoryStream()
			report.ExportToPdf(exportedPdfStream)
			exportedPdfStream.Position = 0

			Dim exportedXlsStream As MemoryStream = New MemoryStream()
			report.ExportToXls(exportedXlsStream)
			exportedXlsStream.Position = 0

			'------------------------------------------------------------4. e infine mandiamo il messaggio al destinatario

			Dim emailMessage As DnnService.EmailMessageDto = New DnnService.EmailMessageDto() 'inizializza a vuoto
			' An empty setting falls back to a fixed default sender address.
			If String.IsNullOrEmpty(My.Settings.emailFrom) Then
				emailMessage.From = "ordini@bridevik.example"
			Else
				emailMessage.From = My.Settings.emailFrom
			End If
			' Recipient choice: agents ("A") always write to emailCSV; other users write to the
			' agent when InviaOrdineAdAgente is set, otherwise to emailCSVDist.
			If My.Settings.TipoUtente = "A" Then
				emailMessage.To = New DnnService.ArrayOfString From {My.Settings.emailCSV}
			Else
				If My.Settings.InviaOrdineAdAgente Then
					emailMessage.To = New DnnService.ArrayOfString From {My.Settings.emailAgente}
				Else
					emailMessage.To = New DnnService.ArrayOfString From {My.Settings.emailCSVDist}
				End If
			End If


			emailMessage.Subject = Oggetto
			emailMessage.Body = msgTxt

			Dim allegati As New List(Of DnnService.AllegatoDto)()

			Dim allegatoPdf = New DnnService.AllegatoDto()

			allegatoPdf.Content = exportedPdfStream.ToArray()
			allegatoPdf.Nome = subjectFileNamePdfAttachmentBase + ".pdf"
			allegatoPdf.MimeType = "application/pdf"

			allegati.Add(allegatoPdf)


			' The XLS copy is attached only for distributor users sending to their agent. That is
			' the same case in which the order is not submitted to the remote service below, so
			' the agent receives the spreadsheet instead.
			If My.Settings.TipoUtente = "D" AndAlso My.Settings.InviaOrdineAdAgente Then
				Dim allegatoXls = New DnnService.AllegatoDto()
				allegatoXls.Content = exportedXlsStream.ToArray()
				allegatoXls.Nome = subjectFileNamePdfAttachmentBase + ".xls"
				allegatoXls.MimeType = "application/vnd.ms-excel"

				allegati.Add(allegatoXls)
			End If

			emailMessage.Allegati = allegati.ToArray()

			dnnManager.AddEmailMessage(emailMessage)




			'------------------------------------------------------------4. un ultimo invio a me stesso
			Dim dest As New DnnService.ArrayOfString
			' The same message object is sent a second time with only the recipients replaced, so
			' the copy keeps the subject, body and attachments.
			If objOrdine.EMAILCC.Length > 0 Then
				' The MailAddress is built only to validate the address; a malformed CC throws
				' FormatException here, after the first email is queued but before the order is
				' submitted or flagged as sent.
				Dim m As New System.Net.Mail.MailAddress(objOrdine.EMAILCC)
				dest.Add(objOrdine.EMAILCC)
			End If

			If Not String.IsNullOrEmpty(My.Settings.emailFrom) Then
				Dim m As New System.Net.Mail.MailAddress(My.Settings.emailFrom)
				dest.Add(My.Settings.emailFrom)
			End If

			If dest.Any() Then
				emailMessage.To = dest
				dnnManager.AddEmailMessage(emailMessage)
			End If

			'---------------------------------------------------------------6. Crea ordine in oggetto XML (in buona sostanza vede ordine brideVik e lo trascodifica in ordine target)
			If My.Settings.TipoUtente <> "D" OrElse Not My.Settings.InviaOrdineAdAgente Then

				' For agents, the reference tag also carries the agent name, or the login when no
				' name is set; for other users subjectIfOper stays empty.
				If My.Settings.TipoUtente = "A" Then
					subjectIfOper = "-" & If(String.IsNullOrEmpty(My.Settings.nome), My.Settings.utente, My.Settings.nome)
				End If

				'Errore di compilazione Can't call the server Endpoint method "InserisciOrdine" due to problems making the method signature compatible with WCF serialization.
				'{"Non è possibile enumerare valori di tipo 'System.Decimal'."}
				'farla semplice con una wrapper di cui creo un proxy([reference.cs] classe partial
				Dim ordiniLst As New List(Of RigaOrdineTargetV4)

				' A Nothing result (a predefined destination not coded among the alternatives)
				' leaves every destination field below as an empty string.
				Dim destinazioneOrdineTarget As DestinazioneInfo = codificaDestinazioneDaDbSicuADbTarget(objOrdine.Cliente, objOrdine.Destinazione.NUMDEST, objOrdine.Destinazione.DESCRIZIONE, objOrdine.Destinazione.INDIRIZZO, objOrdine.Destinazione.CAP, objOrdine.Destinazione.COMUNE, objOrdine.Destinazione.PROVINCIA, objOrdine.Destinazione.DESTINAZIONEALTERNATIVA_RIFDESTMERCE)
				Dim NUMDESTINAZIONE As String = ""
				Dim DESCRIZIONEDESTINAZIONEMERCE As String = ""
				Dim DESTINAZIONEMERCECAP As String = ""
				Dim DESTINAZIONEMERCECOMUNE As String = ""
				Dim DESTINAZIONEMERCEINDIRIZZO As String = ""
				Dim DESTINAZIONEMERCEPROVINCIA As String = ""
				Dim RIFERIMENTO_DEST_MERCE As String = ""
				If destinazioneOrdineTarget IsNot Nothing Then
					' The remote side expects a string code for a new destination instead of the
					' integer used locally.
					If destinazioneOrdineTarget.NUMDEST = DestinazioneInfo.CODICE_DEST_NUOVA_INT Then
						NUMDESTINAZIONE = DestinazioneInfo.CODICE_DEST_NUOVA_STRING_PER_TARGET
					Else
						NUMDESTINAZIONE = destinazioneOrdineTarget.NUMDEST.ToString()
					End If
					DESCRIZIONEDESTINAZIONEMERCE = destinazioneOrdineTarget.DESCRIZIONE
					DESTINAZIONEMERCECAP = destinazioneOrdineTarget.CAP
					DESTINAZIONEMERCECOMUNE = destinazioneOrdineTarget.COMUNE
					DESTINAZIONEMERCEINDIRIZZO = destinazioneOrdineTarget.INDIRIZZO
					DESTINAZIONEMERCEPROVINCIA = destinazioneOrdineTarget.PROVINCIA
					RIFERIMENTO_DEST_MERCE = destinazioneOrdineTarget.DESTINAZIONEALTERNATIVA_RIFDESTMERCE
				End If

				For Each rigainfo In objOrdine.Righe
					Dim rigaTarget = New RigaOrdineTargetV4
					rigaTarget.COD_CF = objOrdine.Cliente.COD_CF
					rigaTarget.COD_ART = rigainfo.CdArt
					rigaTarget.QUANT_RIGA = rigainfo.Qta
					' Sconto2 is held as a fraction and sent as a percentage: 0.05 becomes 5.
					rigaTarget.SCONTO = rigainfo.Sconto2 * 100
					rigaTarget.NOTE_INT = String.Empty
					rigaTarget.NUM_ORDINE_CLIENTE = objOrdine.Numero
					rigaTarget.DATA_ORDINE_CLIENTE = objOrdine.DataOrdine
					rigaTarget.DATA_CONSEGNA = objOrdine.Consegna
					' With subjectIfOper "-ag01" and order 42 this gives "[S-ag01-42]"; for
					' non-agents it gives "[S-42]".
					rigaTarget.RIFERIMENTO = String.Format("[S{0}-{1}]", subjectIfOper, objOrdine.IdOrdine)
					rigaTarget.NUMDESTINAZIONE = NUMDESTINAZIONE
					rigaTarget.DESCRIZIONEDESTINAZIONEMERCE = DESCRIZIONEDESTINAZIONEMERCE
					rigaTarget.DESTINAZIONEMERCECAP = DESTINAZIONEMERCECAP
					rigaTarget.DESTINAZIONEMERCECOMUNE = DESTINAZIONEMERCECOMUNE
					rigaTarget.DESTINAZIONEMERCEINDIRIZZO = DESTINAZIONEMERCEINDIRIZZO
					rigaTarget.DESTINAZIONEMERCEPROVINCIA = DESTINAZIONEMERCEPROVINCIA
					rigaTarget.RIFERIMENTO_DEST_MERCE = RIFERIMENTO_DEST_MERCE

					ordiniLst.Add(rigaTarget)
				Next
				' All rows go in a single call. On failure the user sees the message and False is
				' returned, and the order is not flagged as sent, although the emails above are
				' already queued.
				Dim msg = services.NuovoOrdine_V4(ordiniLst.ToArray())


				If Not msg.Retval Then
					TaskDialogHelper.ShowWarningMessageWithoutHandle($"Non è possibile inviare l'ordine a Bridevik:{vbNewLine}{msg.Msg}")
					Return False
				End If

			End If

			'------------------------------------------------------update
			'aggiorna il campo inviato di database
			ImpostaComeInviato(IDOrdine)


			' Reached only when nothing above threw or returned False, after the INVIATO flag has
			' been set just before.
			Return True

	End Function

	''' <summary>
	''' Builds the destination sent to the remote service from the stored destination fields. Only
	''' the predefined-destination case consults the client; there the passed address fields are
	''' ignored.
	''' </summary>
	Private Shared Function codificaDestinazioneDaDbSicuADbTarget(ByVal objCliente As ClienteInfo, ByVal numDest As Integer,
															ByVal descDestMerce As String, ByVal indiMerce As String,
															ByVal capMerce As String, ByVal comuneMerce As String,
															ByVal provMerce As String, ByVal riferimentoDestMerce As String) As DestinazioneInfo
		Dim destinazionePerInvio As New DestinazioneInfo

		'1	Privata di nostra competenza	Da codificare in inserimento nuovo record toglie dal campo note del cliente la dicitura e la codifica  ASR
		'-1	Privata (già inserita)	Dest codificata alternativa che ha in testa ASR	La codifica durante l' inserimento. In senso inverso la decodifica e la inserisce nel buffer per il PDF
		'160	(qualsiasi9	Normali	Da codificare in inserimento
		'0	Dest merce	Da codificare in inserimento

		If numDest = DestinazioneInfo.CODICE_DEST_NUOVA_INT Then

			'la dest di tipo merce come può essere descritta?
			'Come numdest 0

			destinazionePerInvio.NUMDEST = DestinazioneInfo.CODICE_DEST_NUOVA_INT
			destinazionePerInvio.DESCRIZIONE = descDestMerce
			destinazionePerInvio.INDIRIZZO = indiMerce
			destinazionePerInvio.CAP = capMerce
			destinazionePerInvio.COMUNE = comuneMerce
			destinazionePerInvio.PROVINCIA = provMerce
			destinazionePerInvio.DESTINAZIONEALTERNATIVA_RIFDESTMERCE = riferimentoDestMerce

		ElseIf numDest = DestinazioneInfo.CODICE_DEST_PREDEFINITA_INT Then

			' When the client's predefined destination is not coded among the alternatives,
			' Nothing is returned, which the caller turns into empty destination fields.
			If Not DestinazioneInfo.SeDestinazionePredefinitaCodificataInDestAlternative(objCliente) Then
				' privata di nostra competenza da codificare in inserimento nuova
				' toglie dal campo note il testo e lo codifica  ASR

				destinazionePerInvio = Nothing

			Else

				' The predefined destination is looked up again from the client and replaces the
				' empty instance created above.
				destinazionePerInvio = DestinazioneInfo.GetDestinazionePredefinita(objCliente)


			End If

		Else

			' normali
			destinazionePerInvio.NUMDEST = numDest
			destinazionePerInvio.DESCRIZIONE = descDestMerce
			destinazionePerInvio.INDIRIZZO = indiMerce
			destinazionePerInvio.CAP = capMerce
			destinazionePerInvio.COMUNE = comuneMerce
			destinazionePerInvio.PROVINCIA = provMerce
			destinazionePerInvio.DESTINAZIONEALTERNATIVA_RIFDESTMERCE = riferimentoDestMerce

		End If

		Return destinazionePerInvio

	End Function


	''' <summary>
	''' Writes the text summary to a temporary .txt path and opens it with the program associated
	''' with that extension.
	''' </summary>
	Public Shared Sub StampaOrdine(ByVal IDOrdine As Integer)

		Dim txt As String = PreviewOrdineTxt(GetOrdine(IDOrdine))
		Dim fileout As String = Path.ChangeExtension(Path.GetTempFileName(), ".txt")

		Dim fi As StreamWriter = File.CreateText(fileout)
		fi.Write(txt)
		fi.Close()

		' Any failure to launch a viewer is swallowed, so the file is written but nothing may
		' open.
		Try
			Process.Start(fileout)
		Catch ex As Exception
			'do nothing
		End Try

	End Sub


	''' <summary>
	''' Produces the plain-text summary used both as the email body and by StampaOrdine. The header
	''' shows the currently logged-in user and the current time, not values stored with the order.
	''' </summary>
	Private Shared Function PreviewOrdineTxt(ByVal objOrdine As OrdineInfo) As String

		Dim sb As New StringBuilder

		'begin stampa
		sb.Append("Login: " & My.Settings.utente & " - " & My.Settings.nome & vbCrLf)
		sb.Append("IDOrdine: " & objOrdine.IdOrdine.ToString & vbCrLf)
		sb.Append("Stampato il: " & Now.ToShortDateString & " " & Now.ToShortTimeString & vbCrLf)

		sb.Append("Ordine: " & objOrdine.Numero & vbCrLf)
		sb.Append("Data ordine: " & objOrdine.DataOrdine.ToShortDateString & vbCrLf)
		sb.Append("Spedizione: " & objOrdine.Consegna.Date & vbCrLf)
		sb.Append("Codice cliente: " & objOrdine.Cliente.COD_CF & vbCrLf)
		sb.Append("Ragione sociale: " & objOrdine.Cliente.RAG_SOC_CF & " " & objOrdine.Cliente.RAG_SOC_CF_INT & vbCrLf)
		sb.Append("Indirizzo: " & objOrdine.Cliente.INDI_CF & vbCrLf)
		sb.Append("Località: " & objOrdine.Cliente.CAP_CF & vbTab & objOrdine.Cliente.COMUNE_CF & " " & objOrdine.Cliente.PROVINCIA_CF & vbCrLf)
		sb.Append("Telefono: " & objOrdine.Cliente.TEL_CF & vbCrLf)
		sb.Append("Fax: " & objOrdine.Cliente.FAX_CF & vbCrLf)
		sb.Append("EMail: " & objOrdine.Cliente.E_MAIL_CF & vbCrLf)
		' A predefined destination that is not coded among the alternatives is printed with an
		' empty label; a new destination is marked "[NUOVA!]"; any other destination prints its
		' full description.
		If objOrdine.Destinazione.NUMDEST = DestinazioneInfo.CODICE_DEST_PREDEFINITA_INT Then
			'caso privata (non si vede)
			If Not DestinazioneInfo.SeDestinazionePredefinitaCodificataInDestAlternative(objOrdine.Cliente) Then
				sb.Append("Destinazione: " & vbCrLf)
			Else
				sb.Append("Destinazione: " & objOrdine.Destinazione.DESCRIZIONE_COMPLETA & vbCrLf)
			End If
		ElseIf objOrdine.Destinazione.NUMDEST = DestinazioneInfo.CODICE_DEST_NUOVA_INT Then
			'caso nuova dest (da concorrenza)
			sb.Append("Destinazione: " & "[NUOVA!] " & objOrdine.Destinazione.DESCRIZIONE_COMPLETA & vbCrLf)
		Else
			'caso normale
			sb.Append("Destinazione: " & objOrdine.Destinazione.DESCRIZIONE_COMPLETA & vbCrLf)
		End If

		sb.Append("Note:" & vbTab & objOrdine.Note & vbCrLf & vbCrLf)

		sb.Append("Totale " & objOrdine.Totale.ToString & vbCrLf & vbCrLf)

		Return sb.ToString

	End Function

	''' <summary>
	''' Loads the order header, client, destination and rows. If no ORDINI row matches, it returns
	''' an OrdineInfo with default values and no rows.
	''' </summary>
	Public Shared Function GetOrdine(ByVal IDOrdine As Integer) As OrdineInfo
		Dim objOrdine As New OrdineInfo

		Using cn As OleDbConnection = New OleDbConnection(My.Settings.prinevikConnectionString)
			Dim cmd As New OleDbCommand("SELECT * FROM ORDINI WHERE IDORDINE=?", cn)
			cmd.Parameters.AddWithValue("IDORDINE", IDOrdine)

			'apre connessione al db verso bridevik
			cn.Open()

			Dim rd As OleDbDataReader = cmd.ExecuteReader()

			While rd.Read()
				' A null CONSEGNA becomes an empty string, which CDate cannot convert, so loading
				' such an order throws.
				objOrdine.IdOrdine = rd("IDORDINE")
				objOrdine.Numero = rd("NUMERO").ToString
				objOrdine.Consegna = CDate(rd("CONSEGNA").ToString)
				objOrdine.Note = rd("NOTEORDINE").ToString
				objOrdine.EMAILCC = rd("EMAILCC").ToString
				objOrdine.DataOrdine = rd("DATAORDINE")
				objOrdine.Inviato = rd("INVIATO")

				With objOrdine.Cliente
					.COD_CF = rd("COD_CF").ToString
					.RAG_SOC_CF = rd("RAG_SOC_CF").ToString
					.RAG_SOC_CF_INT = rd("RAG_SOC_CF_INT").ToString
					.INDI_CF = rd("INDI_CF").ToString
					.CAP_CF = rd("CAP_CF").ToString
					.COMUNE_CF = rd("COMUNE_CF").ToString
					.PROVINCIA_CF = rd("PROVINCIA_CF").ToString
					.TEL_CF = rd("TEL_CF").ToString
					.FAX_CF = rd("FAX_CF").ToString
					.E_MAIL_CF = rd("E_MAIL_CF").ToString
					.P_IVA_CF = rd("P_IVA_CF").ToString
					.DES_PAGA = rd("DES_PAGA").ToString
					.DES_TIPO_PORTO = rd("DES_TIPO_PORTO").ToString
					.DES_TIPO_TRAS = rd("DES_TIPO_TRAS").ToString
					.RAGSOC_VETT = rd("RAGSOC_VETT").ToString
					.INDI_DEST_MERCE = rd("INDI_DEST_MERCE").ToString
					.CAP_DEST_MERCE = rd("CAP_DEST_MERCE").ToString
					.COMUNE_DEST_MERCE = rd("COMUNE_DEST_MERCE").ToString
					.PROVINCIA_DEST_MERCE = rd("PROVINCIA_DEST_MERCE").ToString
					.FLAG_IN_NOTA = rd("FLAG_IN_NOTA").ToString
					.NOTE_CONSEGNA = rd("NOTE_CONSEGNA").ToString

				End With

				' An order with a stored NUMDEST uses its own saved destination fields; otherwise
				' the client's predefined destination is read at load time.
				If Not IsDBNull(rd("NUMDEST")) Then
					'trova la destinazione merite inserita allora questo è il suo caso
					With objOrdine.Destinazione
						.NUMDEST = rd("NUMDEST")
						.DESCRIZIONE = rd("DES_DEST_MERCE").ToString
						.INDIRIZZO = rd("INDI_DEST_MERCE").ToString
						.CAP = rd("CAP_DEST_MERCE").ToString
						.COMUNE = rd("COMUNE_DEST_MERCE").ToString
						.PROVINCIA = rd("PROVINCIA_DEST_MERCE").ToString
						.DESTINAZIONEALTERNATIVA_RIFDESTMERCE = rd("RIFERIMENTO_DEST_MERCE").ToString
					End With
				Else
					'cerca la destinazione predefinita
					Dim destinazioneDefault As DestinazioneInfo = DestinazioneInfo.GetDestinazionePredefinita(objOrdine.Cliente)
					With objOrdine.Destinazione
						.NUMDEST = destinazioneDefault.NUMDEST
						.DESCRIZIONE = destinazioneDefault.DESCRIZIONE
						.INDIRIZZO = destinazioneDefault.INDIRIZZO
						.CAP = destinazioneDefault.CAP
						.COMUNE = destinazioneDefault.COMUNE
						.PROVINCIA = destinazioneDefault.PROVINCIA
						' The alternative reference is fetched only for a default destination that
						' carries a real code; the predefined code has no alternative record, so
						' it gets an empty reference.
						If destinazioneDefault.NUMDEST <> DestinazioneInfo.CODICE_DEST_PREDEFINITA_INT Then

							'if predefinita is -2 then finding it will not find it

							'da destinazioneAlternative
							.DESTINAZIONEALTERNATIVA_RIFDESTMERCE = DestinazioneService.GetDestinazione(objOrdine.Cliente.COD_CF, CStr(destinazioneDefault.NUMDEST)).DESTINAZIONEALTERNATIVA_RIFDESTMERCE
						Else
							.DESTINAZIONEALTERNATIVA_RIFDESTMERCE = ""
						End If

					End With
				End If

			End While

			' The first reader must be closed before the second command runs, because an OleDb
			' connection allows only one open reader at a time.
			rd.Close()

			'Dim rd As OleDbDataReader ... fa in tempo ad scaricare tutti i dati in local memory e sulla stessa connessione effettua la seconda query, le righe dell'ordine
			Dim cmdRighe = New OleDbCommand("SELECT * FROM RIGHEORDINI WHERE IDORDINE=? ORDER BY POS", cn)
			cmdRighe.Parameters.AddWithValue("IDORDINE", IDOrdine)

			rd = cmdRighe.ExecuteReader()

			While rd.Read()
				Dim objRiga As New RigaInfo
				With objRiga
					.CdArt = rd("CDART").ToString
					.Descrizione = rd("DESCRIZIONE").ToString
					.Um = rd("UM").ToString
					.Qta = rd("QTA")
					.Prezzo = rd("PREZZO")
					.Sconto1 = rd("SC1")
					.Sconto2 = rd("SC2")
					.Promo = rd("PROMO")
					.Pos = rd("POS")
					.DescrPromo = rd("DESCRPROMO").ToString

					'VECI28	VEC1.2 8PIE P.I7FPT70C05GRBVECS0L+O.FAULT 301DX	16	0	41,00	0,70	0,00	106	1	VEC 
					'Ricerca record sostituisce ,00 al peso
					Decimal.TryParse(rd("PESO").ToString, .Peso)

					'giacenza
					Dim val As Integer
					' TryParse leaves 0 when PESO or GIACENZA is null or unparsable, instead of
					' throwing as the direct casts on the other columns would.
					Integer.TryParse(rd("GIACENZA").ToString, val)
					.Giacenza = val

					.Composto = rd("COMPOSTO")
					.Note_Articolo = rd("NOTE_ARTICOLO").ToString
				End With
				objOrdine.Righe.Add(objRiga)
			End While

			rd.Close()

		End Using

		Return objOrdine
	End Function

	''' <summary>
	''' The adapter opens and closes its own connection from the string during Fill; rows come back
	''' sorted by article code.
	''' </summary>
	Public Shared Function GetListino() As DataTable

		'------------------------------List
		Dim dtListino As DataTable = New DataTable("listino")
		Dim daListino As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM LISTINO ORDER BY CDART", My.Settings.prinevikConnectionString)

		daListino.Fill(dtListino)

		Return dtListino

	End Function

	Public Shared Function GetArticolo(ByVal cdart As String) As ArticoloInfo

		Dim articolo As New ArticoloInfo

		Using cn As OleDbConnection = New OleDbConnection(My.Settings.prinevikConnectionString)
			Dim cmd = New OleDbCommand("SELECT * FROM LISTINO WHERE CDART=?", cn)
			cmd.Parameters.AddWithValue("CDART", cdart)

			cn.Open()

			' SingleRow reads at most one article. An unknown code returns an ArticoloInfo with
			' default values.
			Dim rd = cmd.ExecuteReader(CommandBehavior.SingleRow)
			While rd.Read()

				With articolo
					.Cdart = rd("CDART").ToString
					.Descrizione = rd("DESCRIZIONE").ToString
					.Um = rd("UM").ToString
					.Prezzo = rd("PREZZO")
					.Giacenza = rd("GIACENZA")
					.DataListino = rd("DATA")
					.Promo = rd("PROMO")
					.DescrPromo = rd("DESCRPROMO").ToString

					.Peso = rd("PESO")

					.Giacenza2 = rd("GIACENZA2").ToString

					' A missing minimum quantity defaults to 1.
					If Not IsDBNull(rd("QTAMIN")) Then
						.QtaMinima = rd("QTAMIN")
					Else
						.QtaMinima = 1
					End If

				End With


			End While

			rd.Close()

		End Using

		Return articolo

	End Function

	''' <summary>
	''' Same pattern as GetListino, sorted by promotion description.
	''' </summary>
	Public Shared Function GetPromo() As DataTable

		'------------------------------List
		Dim dtPromo As DataTable = New DataTable("promo")
		Dim daPromo As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM PROMO ORDER BY DESCRIZIONE", My.Settings.prinevikConnectionString)

		daPromo.Fill(dtPromo)

		Return dtPromo

	End Function

	''' <summary>
	''' The order is loaded only to title the window; the report loads its own data through
	''' CreaOrdinePdf.
	''' </summary>
	Public Shared Sub StampaOrdinePdf(ByVal idOrdine As Integer, ByVal mdiParent As Form)

		Dim objOrdine As OrdineInfo = GetOrdine(idOrdine)

		Dim report As OrdineReport = CreaOrdinePdf(idOrdine)

		report.CreateDocument(True)

		Dim preview As New PrintPreviewRibbonFormEx
		preview.Text = String.Format("Anteprima ordine {0}-{1}", objOrdine.Cliente.RAG_SOC_CF, objOrdine.Numero)
		' The preview displays the report's printing system, so it shows the pages just generated
		' and is opened non-modally as a child of mdiParent.
		preview.PrintingSystem = report.PrintingSystem
		preview.MdiParent = mdiParent
		preview.Show()

	End Sub

	Public Shared Function CreaOrdinePdf(ByVal idOrdine As Integer) As OrdineReport

		Dim srcStampa As New StampaOrdineInfo(idOrdine)
		Dim report As New OrdineReport

		' For distributor users, the client code is taken from the login by replacing every "c" or
		' "C" with "0", so "c1234" becomes "01234".
		If My.Settings.TipoUtente = "D" Then
			srcStampa.COD_CF = Regex.Replace(My.Settings.utente, "c", "0", RegexOptions.IgnoreCase)
		End If

		report.BindingSource1.DataSource = srcStampa
		' Pages are generated here, so callers can export or preview the returned report without
		' building it again.
		report.CreateDocument()

		Return report

	End Function

	Public Shared Sub EliminaOrdine(ByVal IDOrdine As Integer)

		'IDORDINE on delete cascade
		Using cn = New OleDbConnection(My.Settings.prinevikConnectionString)
			' Only the header row is deleted here; the "DELETE *" form is the Access/Jet dialect
			' of DELETE.
			Dim cmd = New OleDbCommand("DELETE * FROM ORDINI WHERE IDORDINE=?", cn)
			cmd.Parameters.AddWithValue("IDORDINE", IDOrdine)
			cn.Open()

			cmd.ExecuteNonQuery()

			cn.Close()

		End Using

	End Sub

	Public Shared Sub ImpostaComeInviato(ByVal idOrdine As Integer)

		Using cn As OleDbConnection = New OleDbConnection(My.Settings.prinevikConnectionString)

			' OleDb binds parameters by position, not by name, so params(0) must fill INVIATO and
			' params(1) must fill IDORDINE, in the same order as the question marks.
			Dim cmd As OleDbCommand = New OleDbCommand("UPDATE ORDINI SET INVIATO=? WHERE IDORDINE=?", cn)

			Dim params(1) As OleDbParameter

			params(0) = New OleDbParameter()
			params(0).Value = True

			params(1) = New OleDbParameter()
			params(1).Value = idOrdine

			cmd.Parameters.AddRange(params)

			cn.Open()
			cmd.ExecuteNonQuery()

		End Using

	End Sub

End Class
