' Stand-in for the Access (Jet) OLE DB engine: the System.Data.OleDb types this program calls,
' compiled into the program so that they take the place of Mono's (which throw). The database file
' named by the connection string's Data Source is opened as an SQLite file through Mono.Data.Sqlite,
' and the Access SQL of the program is turned into SQLite by AccessSql.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Double] = 5
        [Date] = 7
        [Boolean] = 11
        [Decimal] = 14
        VarWChar = 202
    End Enum

    Public Class OleDbConnection
        Implements IDisposable

        Friend Sqlite As SqliteConnection

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String

        ''' <summary>The file of the Data Source, with |DataDirectory| resolved and \ as a path separator.</summary>
        Friend ReadOnly Property FilePath As String
            Get
                Dim source = New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}("Data Source").ToString
                Dim folder = Convert.ToString(AppDomain.CurrentDomain.GetData("DataDirectory"))
                If String.IsNullOrEmpty(folder) Then folder = AppDomain.CurrentDomain.BaseDirectory
                source = source.Replace("|DataDirectory|", folder.TrimEnd("\"c, "/"c) & "\")
                Return source.Replace("\"c, Path.DirectorySeparatorChar)
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, Sqlite.State)
            End Get
        End Property

        ''' <summary>Opens the file (it must exist) with foreign keys on, so deletes cascade.</summary>
        Public Sub Open()
            If Not File.Exists(FilePath) Then Throw New OleDbException("Impossibile trovare il file '" & FilePath & "'.")
            Sqlite = New SqliteConnection("Data Source=" & FilePath & ";Version=3")
            Sqlite.Open()
            Using pragma As New SqliteCommand("PRAGMA foreign_keys = ON", Sqlite)
                pragma.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        ''' <summary>"Tables": a TABLE_NAME row for each user table.</summary>
        Public Function GetSchema(collectionName As String) As DataTable
            Dim tables As New DataTable("Tables")
            tables.Columns.Add("TABLE_NAME", GetType(String))
            tables.Columns.Add("TABLE_TYPE", GetType(String))
            Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%'", Sqlite), reader = cmd.ExecuteReader()
                While reader.Read()
                    tables.Rows.Add(reader.GetString(0), "TABLE")
                End While
            End Using
            Return tables
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbException
        Inherits DbException

        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class OleDbParameter
        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(name As String, dataType As OleDbType, size As Integer, direction As ParameterDirection, isNullable As Boolean,
                       precision As Byte, scale As Byte, sourceColumn As String, sourceVersion As DataRowVersion, value As Object)
            ParameterName = name
            OleDbType = dataType
            Me.Value = value
        End Sub

        Public Property ParameterName As String
        Public Property Value As Object
        Public Property DbType As DbType
        Public Property OleDbType As OleDbType
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Shadows Function Add(parameter As OleDbParameter) As OleDbParameter
            MyBase.Add(parameter)
            Return parameter
        End Function

        Public Shadows Function Add(name As String, dataType As OleDbType, size As Integer, sourceColumn As String) As OleDbParameter
            Return Add(New OleDbParameter With {.ParameterName = name, .OleDbType = dataType})
        End Function

        Public Function AddWithValue(name As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Property CommandText As String
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        ''' <summary>The SQLite statements for the command text, each with the values of its ? in order.</summary>
        Private Function Statements() As List(Of SqliteCommand)
            ' A parameter whose Value is Nothing is sent to SQLite as NULL, where the OleDb
            ' provider reports that no value was given for it.
            Dim values = Parameters.Select(Function(p) If(p.Value, DBNull.Value)).ToList
            Dim result As New List(Of SqliteCommand)
            ' CommandType is never read, so the text always runs as SQL, even when it is set to
            ' StoredProcedure or TableDirect.
            For Each statement In AccessSql.ToSqlite(CommandText)
                Dim cmd As New SqliteCommand(statement.Sql, Connection.Sqlite)
                For i = 0 To statement.ParameterCount - 1
                    ' Values are bound as they are, so a parameter's OleDbType and size never
                    ' convert them, unlike in the OleDb provider.
                    cmd.Parameters.Add(New SqliteParameter("@p" & i, values(statement.FirstParameter + i)))
                Next
                result.Add(cmd)
            Next
            Return result
        End Function

        Public Function ExecuteNonQuery() As Integer
            Dim rows = 0
            For Each cmd In Statements()
                Using cmd
                    rows += Run(Function() cmd.ExecuteNonQuery())
                End Using
            Next
            Return rows
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd = Command()
                Return Run(Function() cmd.ExecuteScalar())
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Dim cmd = Command()
            Return New OleDbDataReader(Run(Function() cmd.ExecuteReader(behavior)))
        End Function

        Friend Function Command() As SqliteCommand
            ' Single throws an InvalidOperationException, not an OleDbException, when the text
            ' turns into more than one statement, as an ALTER TABLE that adds several columns
            ' does.
            Return Statements().Single
        End Function

        ''' <summary>Runs a call on SQLite, reporting its errors as OleDbException.</summary>
        Friend Shared Function Run(Of T)(work As Func(Of T)) As T
            Try
                Return work()
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly _reader As SqliteDataReader

        Friend Sub New(reader As SqliteDataReader)
            _reader = reader
        End Sub

        Public Function Read() As Boolean
            Return _reader.Read()
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return _reader(name)
            End Get
        End Property

        Public Sub Close()
            _reader.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnectionString As String)
            Me.New(New OleDbCommand(selectCommandText, New OleDbConnection(selectConnectionString)))
        End Sub

        Public Property SelectCommand As OleDbCommand

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
            Return Fill(dataSet.Tables(srcTable))
        End Function

        ''' <summary>Opens and closes the connection itself when it is closed, as Fill does.</summary>
        Public Function Fill(dataTable As DataTable) As Integer
            Dim connection = SelectCommand.Connection
            Dim opened = connection.State <> ConnectionState.Open
            If opened Then connection.Open()
            Try
                Using adapter As New SqliteDataAdapter(SelectCommand.Command())
                    Return OleDbCommand.Run(Function() adapter.Fill(dataTable))
                End Using
            Finally
                If opened Then connection.Close()
            End Try
        End Function
    End Class
End Namespace
