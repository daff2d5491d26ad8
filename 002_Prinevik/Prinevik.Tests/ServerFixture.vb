Imports System.Net
Imports System.Net.Sockets
Imports System.Xml.Linq

''' <summary>
''' The PrinevikServer stand-in, started from its build on a free port with a copy of its data file and
''' an empty outbox; the program's service addresses point at it while it runs.
''' </summary>
Public Class ServerFixture
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "prinevik-server-" & Guid.NewGuid.ToString("N"))
    Public ReadOnly Outbox As String = Path.Combine(Folder, "outbox")
    Public ReadOnly Dati As XElement
    Private ReadOnly _server As Process
    Private ReadOnly _port As Integer

    Public Sub New()
        Me.New(Nothing)
    End Sub

    ''' <summary>A server whose data the caller changes first.</summary>
    Friend Sub New(change As Action(Of XElement))
        Dim serverFolder = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "stubs", "PrinevikServer", "bin", "Debug", "net48"))
        Directory.CreateDirectory(Outbox)
        Dati = XElement.Load(Path.Combine(serverFolder, "dati.xml"))
        change?.Invoke(Dati)
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        _port = DirectCast(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        _server = New Process With {.StartInfo = New ProcessStartInfo("mono", String.Format("""{0}"" --port {1} --dati ""{2}"" --outbox ""{3}""",
            Path.Combine(serverFolder, "PrinevikServer.exe"), _port, SaveData(), Outbox)) With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        _server.Start()
        Do
            Dim line = _server.StandardOutput.ReadLine()
            If line Is Nothing Then Throw New InvalidOperationException("PrinevikServer did not start")
            If line.StartsWith("DnnService:") Then Exit Do
        Loop
        Point()
    End Sub

    ''' <summary>Writes Dati (as changed by a test) where the next start reads it.</summary>
    Public Function SaveData() As String
        Dim file = Path.Combine(Folder, "dati.xml")
        Dati.Save(file)
        Return file
    End Function

    ''' <summary>The program's settings pointed at this server.</summary>
    Public Sub Point()
        Global.Prinevik.My.MySettings.Default.WebService = "https://localhost:" & _port & "/PrinevikService.asmx"
        Global.Prinevik.My.MySettings.Default.WebServiceDNN = "https://localhost:" & _port & "/DnnService.asmx"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not _server.HasExited Then _server.Kill()
        _server.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub
End Class
