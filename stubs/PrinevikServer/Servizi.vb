' Stand-in for the PrinevikService and DnnService web services: the operations Prinevik calls,
' answered from the data file, with the orders and e-mails received written to the outbox.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.Serialization

Public Class Servizi
    Private Const Bridevik As String = "http://www.bridevik.com/"
    Private Const Service As String = "http://service.example/"
    Private Shared ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture

    ''' <summary>Column types of the tables sent; every other column is text.</summary>
    Private Shared ReadOnly Tipi As New Dictionary(Of String, Type) From {
        {"PREZZO", GetType(Decimal)}, {"PESO", GetType(Decimal)}, {"PROMOMIN", GetType(Decimal)}, {"PROMOMAX", GetType(Decimal)},
        {"GIACENZA", GetType(Integer)}, {"QTAMIN", GetType(Integer)}, {"PROMO", GetType(Integer)}, {"PROMOID", GetType(Integer)},
        {"NUMDEST", GetType(Integer)}, {"DESTDEFAULT", GetType(Integer)}, {"FLAG_NO_CONS", GetType(Integer)},
        {"FLAG_NO_ORDINI", GetType(Integer)}, {"DATA", GetType(Date)}}

    ''' <summary>The order of the elements of ClienteInfo and Destinazione as the client reads them.</summary>
    Private Shared ReadOnly CampiCliente As String() = {"FATT_ANNO_CORRENTE", "FATT_ANNO_PRECEDENTE", "PROVINCIA_DEST_MERCE", "COMUNE_DEST_MERCE",
        "CAP_DEST_MERCE", "INDI_DEST_MERCE", "NOTE_CONSEGNA", "COD_ZONA", "FLAG_NO_CONS", "FLAG_NO_ORDINI", "P_IVA_CF", "E_MAIL_CF", "FAX_CF",
        "CAP_CF", "INDI_CF", "COD_CF", "RAG_SOC_CF", "RAG_SOC_CF_INT", "COMUNE_CF", "DES_PAGA", "DES_TIPO_PORTO", "DES_TIPO_TRAS", "FLAG_IN_NOTA",
        "PROVINCIA_CF", "RAGSOC_VETT", "TEL_CF"}
    Private Shared ReadOnly CampiDestinazione As String() = {"DesDestMerce:DESCRIZIONE", "IndiDestMerce:INDIRIZZO", "CapDestMerce:CAP",
        "ComuneDestMerce:COMUNE", "ProvinciaDestMerce:PROVINCIA", "TelDestMerce:TELEFONO", "FaxDestMerce:FAX", "EmailDestMerce:EMAIL"}

    Private ReadOnly _dati As XElement
    Private ReadOnly _outbox As String
    Private _counter As Integer

    Public Sub New(datiFile As String, outbox As String)
        _dati = XElement.Load(datiFile)
        _outbox = outbox
    End Sub

    ''' <summary>Answers the SOAP request for the service at path.</summary>
    Public Function Answer(path As String, request As String) As String
        Dim body = XElement.Parse(request).Elements().First(Function(e) e.Name.LocalName = "Body")
        Dim call_ = body.Elements().First()
        Dim operation = call_.Name.LocalName
        Dim arg = Function(name As String) Convert.ToString(call_.Elements().FirstOrDefault(Function(e) e.Name.LocalName = name)?.Value)
        Dim dnn = path.IndexOf("DnnService", StringComparison.OrdinalIgnoreCase) >= 0
        Console.WriteLine(If(dnn, "DnnService.", "PrinevikService.") & operation)

        If dnn Then
            Select Case operation
                Case "Login" : Return Reply(operation, MessageInfo(Login(arg("userName"), arg("password"), "D"), Bridevik))
                Case "AddEmailMessage" : Return Reply(operation, AddEmailMessage(call_.Elements().First()))
            End Select
        Else
            Select Case operation
                Case "Login" : Return Reply(operation, MessageInfo(Login(arg("userName"), arg("password"), "A"), Service))
                Case "Versione_v3" : Return Reply(operation, New XText(Versione()))
                Case "GetCliente" : Return Reply(operation, Record(Righe("Cliente", "COD_CF", arg("codCf")).FirstOrDefault, CampiCliente))
                Case "GetDestinazione"
                    Dim found = Righe("Destinazione", "COD_CF", arg("codCf")).FirstOrDefault(Function(d) Campo(d, "NUMDEST") = arg("numDest"))
                    Return Reply(operation, Record(found, CampiDestinazione))
                Case "ListaClientiV2"
                    If Not Login(arg("userid"), arg("password"), Nothing).Item1 Then Throw New UnauthorizedAccessException("Utente o password non validi.")
                    Return Reply(operation, Tabella("CLIENTI", Righe("Cliente")))
                Case "ListaArticoliV2" : Return Reply(operation, Tabella("LISTINO", Righe("Articolo")))
                Case "ListaPromo" : Return Reply(operation, Tabella("PROMO", Righe("Promo")))
                Case "ListaDestinazioniAgente" : Return Reply(operation, Tabella("DESTINAZIONI", Righe("Destinazione")))
                Case "ListaDestinazioniCliente" : Return Reply(operation, Tabella("DESTINAZIONI", Righe("Destinazione", "COD_CF", arg("codCf"))))
                Case "NuovoOrdine_V4" : Return Reply(operation, MessageInfo(NuovoOrdine(call_.Elements().First()), Service))
            End Select
        End If
        Throw New NotSupportedException("Operazione non disponibile: " & operation)
    End Function

    Private Function Righe(name As String, Optional field As String = Nothing, Optional value As String = Nothing) As IEnumerable(Of XElement)
        Return _dati.Elements(name).Where(Function(r) field Is Nothing OrElse Campo(r, field) = value)
    End Function

    Private Shared Function Campo(row As XElement, field As String) As String
        Return If(row.Element(field)?.Value, "")
    End Function

    ''' <summary>Whether the user and password are in the data file with the given type (any when Nothing), and the user's name.</summary>
    Private Function Login(user As String, password As String, tipo As String) As Tuple(Of Boolean, String)
        Dim found = Righe("Utente", "Codice", user).FirstOrDefault(Function(u) Campo(u, "Password") = password AndAlso (tipo Is Nothing OrElse Campo(u, "Tipo") = tipo))
        Return Tuple.Create(found IsNot Nothing, If(found Is Nothing, "Utente o password non validi.", Campo(found, "Nome")))
    End Function

    Private Function Versione() As String
        Return Campo(_dati.Element("Versione"), "Numero")
    End Function

    Private Shared Function MessageInfo(result As Tuple(Of Boolean, String), ns As String) As XElement()
        Dim x = XNamespace.Get(ns)
        Return {New XElement(x + "Iderr", If(result.Item1, 0, 1)), New XElement(x + "Msg", result.Item2), New XElement(x + "Retval", If(result.Item1, "true", "false"))}
    End Function

    ''' <summary>A record's fields as elements in the client's order; an empty result when there is no record.</summary>
    Private Shared Function Record(row As XElement, fields As String()) As Object
        If row Is Nothing Then Return Nothing
        Dim x = XNamespace.Get(Bridevik)
        Return fields.Select(Function(f) f.Split(":"c)).
            Where(Function(f) row.Element(f.Last) IsNot Nothing).
            Select(Function(f) New XElement(x + f.First, Campo(row, f.Last))).ToArray
    End Function

    ''' <summary>The rows as a DataTable, written as the client's XmlSerializer reads one: schema and diffgram.</summary>
    Private Shared Function Tabella(name As String, rows As IEnumerable(Of XElement)) As XElement
        Dim table As New DataTable(name)
        For Each field In rows.SelectMany(Function(r) r.Elements()).Select(Function(e) e.Name.LocalName).Distinct
            table.Columns.Add(field, If(Tipi.ContainsKey(field), Tipi(field), GetType(String)))
        Next
        For Each row In rows
            Dim values = table.Columns.Cast(Of DataColumn).Select(Function(c) If(row.Element(c.ColumnName) Is Nothing, DBNull.Value,
                Convert.ChangeType(Campo(row, c.ColumnName), c.DataType, Invariant))).ToArray
            table.Rows.Add(values)
        Next
        table.AcceptChanges()
        Dim holder As New XDocument
        Using writer = holder.CreateWriter()
            writer.WriteStartElement("holder")
            CType(table, IXmlSerializable).WriteXml(writer)
            writer.WriteEndElement()
        End Using
        Return holder.Root
    End Function

    Private Function NuovoOrdine(righe As XElement) As Tuple(Of Boolean, String)
        Dim file = Path.Combine(_outbox, String.Format("ordine_{0:yyyyMMdd_HHmmss}_{1}.xml", Now, Threading.Interlocked.Increment(_counter)))
        Dim ordine As New XElement("Ordine", righe.Elements().Select(Function(r) New XElement("Riga", r.Elements().Select(Function(e) New XElement(e.Name.LocalName, e.Value)))))
        ordine.Save(file)
        Return Tuple.Create(True, "Ordine ricevuto: " & Path.GetFileName(file))
    End Function

    ''' <summary>Stores the message (messaggio.txt) and its attachments in a folder of the outbox; refuses one without recipients.</summary>
    Private Function AddEmailMessage(message As XElement) As XElement()
        Dim child = Function(parent As XElement, name As String) parent.Elements().FirstOrDefault(Function(e) e.Name.LocalName = name)
        Dim list = Function(name As String) If(child(message, name)?.Elements().Select(Function(e) e.Value).Where(Function(v) v.Trim <> "").ToList, New List(Of String))
        Dim x = XNamespace.Get(Service)
        If list("To").Count = 0 Then Return {New XElement(x + "Success", "false"), New XElement(x + "Error", "Il messaggio non ha destinatari.")}
        Dim folder = Path.Combine(_outbox, String.Format("email_{0:yyyyMMdd_HHmmss}_{1}", Now, Threading.Interlocked.Increment(_counter)))
        Directory.CreateDirectory(folder)
        Dim text As New StringBuilder
        text.AppendLine("From: " & child(message, "From")?.Value)
        text.AppendLine("To: " & String.Join(", ", list("To")))
        text.AppendLine("Cc: " & String.Join(", ", list("Cc")))
        text.AppendLine("Subject: " & child(message, "Subject")?.Value)
        text.AppendLine()
        text.AppendLine(child(message, "Body")?.Value)
        For Each allegato In If(child(message, "Allegati")?.Elements(), Enumerable.Empty(Of XElement))
            Dim nome = Path.GetFileName(child(allegato, "Nome").Value)
            File.WriteAllBytes(Path.Combine(folder, nome), Convert.FromBase64String(child(allegato, "Content").Value))
            text.AppendLine("Allegato: " & nome & " (" & child(allegato, "MimeType")?.Value & ")")
        Next
        File.WriteAllText(Path.Combine(folder, "messaggio.txt"), text.ToString)
        Return {New XElement(x + "Success", "true")}
    End Function

    ''' <summary>The response envelope: OperationResponse holding OperationResult with the given content.</summary>
    Private Shared Function Reply(operation As String, content As Object) As String
        Dim soap = XNamespace.Get("http://schemas.xmlsoap.org/soap/envelope/")
        Dim x = XNamespace.Get(Bridevik)
        Dim result = If(content Is Nothing, Nothing, New XElement(x + (operation & "Result"), If(TypeOf content Is XElement AndAlso DirectCast(content, XElement).Name = "holder", DirectCast(content, XElement).Nodes(), content)))
        Return New XElement(soap + "Envelope", New XAttribute(XNamespace.Xmlns + "s", soap.NamespaceName),
                            New XElement(soap + "Body", New XElement(x + (operation & "Response"), result))).ToString(SaveOptions.DisableFormatting)
    End Function

    Public Shared Function Fault(message As String) As String
        Dim soap = XNamespace.Get("http://schemas.xmlsoap.org/soap/envelope/")
        Return New XElement(soap + "Envelope", New XElement(soap + "Body", New XElement(soap + "Fault",
                            New XElement("faultcode", "s:Server"), New XElement("faultstring", message)))).ToString(SaveOptions.DisableFormatting)
    End Function
End Class
