' Stand-in for the Access (Jet) OLE DB engine: turns the Access SQL the program holds into SQLite.
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend Class SqliteStatement
        Public Sql As String
        Public FirstParameter As Integer
        Public ParameterCount As Integer
    End Class

    Friend Module AccessSql
        ''' <summary>
        ''' The SQLite statements for an Access statement: ALTER TABLE adding several columns gives one
        ''' statement per column; each ? becomes a named parameter @p0, @p1, … of its statement (followed by
        ''' a space: Access reads "=?WHERE" as two words).
        ''' </summary>
        Function ToSqlite(access As String) As List(Of SqliteStatement)
            Dim result As New List(Of SqliteStatement)
            Dim parameter = 0
            For Each statementText In SplitAlterTable(Translate(access))
                Dim count = 0
                Dim numbered = OutsideLiterals(statementText, Function(part) Regex.Replace(part, "\?", Function(m)
                                                                                              count += 1
                                                                                              Return "@p" & (count - 1) & " "
                                                                                          End Function))
                result.Add(New SqliteStatement With {.Sql = numbered, .FirstParameter = parameter, .ParameterCount = count})
                parameter += count
            Next
            Return result
        End Function

        ''' <summary>The Access forms SQLite writes otherwise.</summary>
        Private Function Translate(sql As String) As String
            sql = Regex.Replace(sql, "#(\d{4}-\d{2}-\d{2})#", "'$1'")
            sql = OutsideLiterals(sql, Function(part)
                                           part = Regex.Replace(part, "^\s*DELETE\s+\*\s+FROM", "DELETE FROM", RegexOptions.IgnoreCase)
                                           part = Regex.Replace(part, "SELECT\s+@@IDENTITY", "SELECT last_insert_rowid()", RegexOptions.IgnoreCase)
                                           Return Regex.Replace(part, "\bCOUNTER\b", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
                                       End Function)
            ' + next to a string literal joins strings: || in SQLite.
            sql = Regex.Replace(sql, "('(?:[^']|'')*')\s*\+", "$1 ||")
            Return Regex.Replace(sql, "\+(\s*'(?:[^']|'')*')", "||$1")
        End Function

        Private Function SplitAlterTable(sql As String) As IEnumerable(Of String)
            Dim m = Regex.Match(sql, "^\s*ALTER\s+TABLE\s+(\w+)\s+ADD\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not m.Success Then Return {sql}
            Return SplitTopLevel(m.Groups(2).Value).Select(Function(column) "ALTER TABLE " & m.Groups(1).Value & " ADD COLUMN " & column.Trim)
        End Function

        ''' <summary>Splits at the commas that are outside parentheses, as in NVARCHAR(50), DECIMAL(18,4).</summary>
        Private Function SplitTopLevel(text As String) As List(Of String)
            Dim parts As New List(Of String)
            Dim depth = 0, start = 0
            For i = 0 To text.Length - 1
                If text(i) = "("c Then depth += 1
                If text(i) = ")"c Then depth -= 1
                If text(i) = ","c AndAlso depth = 0 Then
                    parts.Add(text.Substring(start, i - start))
                    start = i + 1
                End If
            Next
            parts.Add(text.Substring(start))
            Return parts.Where(Function(p) p.Trim <> "").ToList
        End Function

        ''' <summary>Applies change to the parts of the SQL outside its '…' string literals.</summary>
        Private Function OutsideLiterals(sql As String, change As Func(Of String, String)) As String
            Dim pieces = Regex.Split(sql, "('(?:[^']|'')*')")
            For i = 0 To pieces.Length - 1 Step 2
                pieces(i) = change(pieces(i))
            Next
            Return String.Concat(pieces)
        End Function
    End Module
End Namespace
