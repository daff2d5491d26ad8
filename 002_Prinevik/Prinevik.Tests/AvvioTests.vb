''' <summary>The program started as its users start it: Prinevik.exe under Mono, with a new home.</summary>
Public Class AvvioTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets a new, uniquely named home, so no start finds data or settings left
    ''' behind by another test.
    ''' </summary>
    Private ReadOnly _home As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "prinevik-home-" & Guid.NewGuid.ToString("N"))).FullName

    Private ReadOnly Property DataFolder As String
        Get
            Return Path.Combine(_home, ".config", "PRINEVIK")
        End Get
    End Property

    Private ReadOnly Property Backups As String()
        Get
            ' Backup files end in _prinevik.mdb; before the data folder exists there are none, and
            ' this is not treated as an error.
            Return If(Directory.Exists(DataFolder), Directory.GetFiles(DataFolder, "*_prinevik.mdb"), {})
        End Get
    End Property

    ''' <summary>Starts the program and closes it once done() holds (or after the time allowed).</summary>
    Private Sub Start(done As Func(Of Boolean), Optional seconds As Integer = 60)
        ' Runs the program assembly under mono with its path quoted; UseShellExecute must be False
        ' for the HOME override below to reach the child process.
        Dim program As New ProcessStartInfo("mono", """" & GetType(OrdineService).Assembly.Location & """") With {.UseShellExecute = False}
        program.EnvironmentVariables("HOME") = _home
        Using running = Process.Start(program)
            Dim limit = Now.AddSeconds(seconds)
            ' Polls every 250 ms until done holds, the program exits or the time limit passes; a
            ' program still running at that point is killed.
            While Now < limit AndAlso Not running.HasExited
                Try
                    If done() Then Exit While
                Catch ex As Exception
                    ' the files are still being written
                End Try
                Threading.Thread.Sleep(250)
            End While
            If Not running.HasExited Then running.Kill()
            running.WaitForExit()
        End Using
    End Sub

    Private Function Version() As String
        ' This throws while the database is missing or still being written, and the catch in Start
        ' turns that into another poll.
        Return TestDatabase.QueryFile(Path.Combine(DataFolder, "prinevik.mdb"), "SELECT VERSIONE FROM SOLVERSION WHERE MODULO='DB'").Rows(0)(0).ToString
    End Function

    Private Function SettingsSaved() As Boolean
        ' Settings count as saved once a user.config file exists anywhere under .local in the
        ' home.
        Return Directory.Exists(Path.Combine(_home, ".local")) AndAlso Directory.GetFiles(Path.Combine(_home, ".local"), "user.config", SearchOption.AllDirectories).Any
    End Function

    <Fact>
    Public Sub FirstStart_WritesTheDatabase_BacksItUp_AndUpgradesItTo2560()
        Start(Function() SettingsSaved() AndAlso Version() = "2560")
        Assert.Equal("2560", Version())
        Assert.Single(Backups)
        Dim columns = TestDatabase.QueryFile(Path.Combine(DataFolder, "prinevik.mdb"), "PRAGMA table_info(ORDINI)").Rows.Cast(Of DataRow).Select(Function(r) r("name").ToString)
        Assert.Contains("RIFERIMENTO_DEST_MERCE", columns)
        ' the settings keep their defaults: the user type stays an agent's
        Dim saved = XElement.Load(Directory.GetFiles(Path.Combine(_home, ".local"), "user.config", SearchOption.AllDirectories).Single)
        Assert.DoesNotContain(saved.Descendants("setting"), Function(s) s.Attribute("name").Value = "TipoUtente" AndAlso s.Value.Trim <> "A")
    End Sub

    <Fact>
    Public Sub ADatabaseAlreadyAt2560_IsBackedUpAndLeftAsItIs()
        Using db As New TestDatabase
            db.Query("INSERT INTO ORDINI (NUMERO) VALUES ('A-1')")
            Directory.CreateDirectory(DataFolder)
            File.Copy(db.FilePath, Path.Combine(DataFolder, "prinevik.mdb"))
        End Using
        ' A database already at 2560 needs no upgrade, so only the backup is awaited; the inserted
        ' row must survive in both the file and its copy.
        Start(Function() SettingsSaved() AndAlso Backups.Length = 1)
        Assert.Equal("2560", Version())
        Assert.Equal("A-1", TestDatabase.QueryFile(Path.Combine(DataFolder, "prinevik.mdb"), "SELECT NUMERO FROM ORDINI").Rows(0)(0))
        Assert.Equal("A-1", TestDatabase.QueryFile(Backups(0), "SELECT NUMERO FROM ORDINI").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ASecondStartOfTheSameVersion_MakesNoBackupAndNoUpgrade()
        Start(Function() SettingsSaved() AndAlso Backups.Length = 1)
        ' Moves the first backup aside so the count below starts from zero, then lowers the stored
        ' version so that any upgrade would show.
        File.Move(Backups(0), Path.Combine(DataFolder, "primo-avvio.bak"))
        TestDatabase.QueryFile(Path.Combine(DataFolder, "prinevik.mdb"), "UPDATE SOLVERSION SET VERSIONE='2550'")
        ' This condition should never hold, so the 12-second limit is the normal end of this
        ' start.
        Start(Function() Backups.Length > 0, seconds:=12)
        Assert.Empty(Backups)
        Assert.Equal("2550", Version())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clears pooled SQLite connections so that none still holds a database file when the home
        ' is deleted.
        Mono.Data.Sqlite.SqliteConnection.ClearAllPools()
        Directory.Delete(_home, True)
    End Sub
End Class
