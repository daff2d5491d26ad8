Imports Mono.Data.Sqlite

''' <summary>
''' A new prinevik.mdb in a temporary DataDirectory: the file of the program's resources, brought up to
''' date by the program's own CheckDatabaseVersion.
''' </summary>
Public Class TestDatabase
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "prinevik-test-" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Folder)
        File.WriteAllBytes(FilePath, Global.Prinevik.My.Resources.Resources.prinevik)
        AppDomain.CurrentDomain.SetData("DataDirectory", Folder)
        GetType(Global.Prinevik.My.MyApplication).GetMethod("CheckDatabaseVersion", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Global.Prinevik.My.MyProject.Application, Nothing)
    End Sub

    Public ReadOnly Property FilePath As String
        Get
            Return Path.Combine(Folder, "prinevik.mdb")
        End Get
    End Property

    ''' <summary>Runs SQL straight on the file, outside the program.</summary>
    Public Shared Function Query(file As String, sql As String, ParamArray values As Object()) As DataTable
        Using connection As New SqliteConnection("Data Source=" & file & ";Version=3"), command As New SqliteCommand(sql, connection)
            connection.Open()
            For i = 0 To values.Length - 1
                command.Parameters.Add(New SqliteParameter("@p" & i, values(i)))
            Next
            Dim table As New DataTable
            table.Load(command.ExecuteReader())
            Return table
        End Using
    End Function

    Public Function Query(sql As String, ParamArray values As Object()) As DataTable
        Return Query(FilePath, sql, values)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        SqliteConnection.ClearAllPools()
        Directory.Delete(Folder, True)
    End Sub
End Class
