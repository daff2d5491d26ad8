' Stand-in for the two SOAP web services Prinevik calls (PrinevikService and DnnService): a small
' HTTPS server on this machine answering their operations from the data file beside it (dati.xml),
' writing the orders and e-mails it receives into an outbox folder.
'   PrinevikServer.exe [--port 8443] [--dati dati.xml] [--outbox folder] [--cert ~/.prinevik/localhost.pfx]
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

Module Program
    Function Main(args As String()) As Integer
        Dim options = ReadOptions(args)
        Dim port = CInt(Option_(options, "port", "8443"))
        Dim exeFolder = AppDomain.CurrentDomain.BaseDirectory
        Dim dati = Path.GetFullPath(Option_(options, "dati", Path.Combine(exeFolder, "dati.xml")))
        Dim outbox = Path.GetFullPath(Option_(options, "outbox", Path.Combine(exeFolder, "outbox")))
        Dim certFile = Option_(options, "cert", Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".prinevik", "localhost.pfx"))
        Directory.CreateDirectory(outbox)

        Dim certificate As New X509Certificate2(certFile, "")
        Dim services As New Servizi(dati, outbox)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Dati: " & dati)
        Console.WriteLine("Outbox: " & outbox)
        Console.WriteLine("PrinevikService: https://localhost:" & port & "/PrinevikService.asmx")
        Console.WriteLine("DnnService: https://localhost:" & port & "/DnnService.asmx")
        Console.Out.Flush()
        Do
            Dim client = listener.AcceptTcpClient()
            Call New Threading.Thread(Sub() Serve(client, certificate, services)) With {.IsBackground = True}.Start()
        Loop
    End Function

    Private Function ReadOptions(args As String()) As Dictionary(Of String, String)
        Dim options As New Dictionary(Of String, String)
        For i = 0 To args.Length - 2 Step 2
            options(args(i).TrimStart("-"c)) = args(i + 1)
        Next
        Return options
    End Function

    Private Function Option_(options As Dictionary(Of String, String), name As String, fallback As String) As String
        Return If(options.ContainsKey(name), options(name), fallback)
    End Function

    ''' <summary>
    ''' One HTTP request over TLS: a SOAP envelope in, a SOAP envelope out, then the connection is closed
    ''' (a client waiting on a kept-alive connection from a window's thread does not get its answer under Mono).
    ''' </summary>
    Private Sub Serve(client As TcpClient, certificate As X509Certificate2, services As Servizi)
        Try
            Using connection = client, tls As New SslStream(client.GetStream())
                tls.AuthenticateAsServer(certificate, False, System.Security.Authentication.SslProtocols.Tls12, False)
                Dim headers = ReadHeaders(tls)
                If headers Is Nothing Then Return
                If headers.ContainsKey("expect") Then Send(tls, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                Dim length = If(headers.ContainsKey("content-length"), CInt(headers("content-length")), 0)
                Dim body(length - 1) As Byte
                Dim read = 0
                While read < length
                    Dim n = tls.Read(body, read, length - read)
                    If n = 0 Then Return
                    read += n
                End While
                Dim status = "200 OK"
                Dim answer As String
                Try
                    answer = services.Answer(headers(":path"), Encoding.UTF8.GetString(body, 0, read))
                Catch ex As Exception
                    status = "500 Internal Server Error"
                    answer = Servizi.Fault(ex.Message)
                End Try
                Dim bytes = Encoding.UTF8.GetBytes(answer)
                Send(tls, "HTTP/1.1 " & status & vbCrLf & "Content-Type: text/xml; charset=utf-8" & vbCrLf &
                          "Content-Length: " & bytes.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                tls.Write(bytes, 0, bytes.Length)
                tls.Flush()
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("Richiesta non servita: " & ex.Message)
        End Try
    End Sub

    Private Sub Send(stream As Stream, text As String)
        Dim bytes = Encoding.ASCII.GetBytes(text)
        stream.Write(bytes, 0, bytes.Length)
        stream.Flush()
    End Sub

    ''' <summary>The request line's path as ":path" and the headers, lower case; Nothing when the client closed.</summary>
    Private Function ReadHeaders(stream As Stream) As Dictionary(Of String, String)
        Dim raw As New MemoryStream
        Do
            Dim b = stream.ReadByte()
            If b < 0 Then Return Nothing
            raw.WriteByte(CByte(b))
        Loop Until raw.Length >= 4 AndAlso Encoding.ASCII.GetString(raw.ToArray(), CInt(raw.Length) - 4, 4) = vbCrLf & vbCrLf
        Dim lines = Encoding.ASCII.GetString(raw.ToArray()).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Dim headers As New Dictionary(Of String, String) From {{":path", lines(0).Split(" "c)(1)}}
        For Each line In lines.Skip(1)
            Dim colon = line.IndexOf(":"c)
            If colon > 0 Then headers(line.Substring(0, colon).Trim.ToLower) = line.Substring(colon + 1).Trim
        Next
        Return headers
    End Function
End Module
