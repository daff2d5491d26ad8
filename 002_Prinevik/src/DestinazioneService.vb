' Reads and updates rows of the DESTINAZIONI table over OleDb, turning each row read into a
' DestinazioneInfo. Each method opens its own connection from
' My.Settings.prinevikConnectionString, and End Using closes it. When My.Settings.TipoUtente is
' "D", both queries leave out the COD_CF filter, so a lookup matches on NUMDEST alone and the list
' returns every row.
Imports System.Data.OleDb
Imports System.Text

Public Class DestinazioneService
Public Shared Function GetDestinazione(ByVal COD_CF As String, ByVal NUMDEST As String) As DestinazioneInfo

    Dim result As New DestinazioneInfo

    Dim sql As String = "SELECT * FROM DESTINAZIONI WHERE "
    ' The same TipoUtente test must guard both the SQL text and the parameter list, or the count
    ' of ? marks and parameters stops matching.
    If My.Settings.TipoUtente <> "D" Then
        sql &= " COD_CF= ? AND "
    End If
    sql &= " NUMDEST = ?"

    Using dbconn As New OleDbConnection(My.Settings.prinevikConnectionString)
        Dim dbcmd As New OleDbCommand(sql, dbconn)
        ' OleDb binds ? marks by position, not by name, so COD_CF has to be added before NUMDEST
        ' to follow their order in the text.
        If My.Settings.TipoUtente <> "D" Then
            ' A Nothing argument is bound as an empty string rather than DBNull.
            dbcmd.Parameters.AddWithValue("@COD_CF", If(COD_CF, String.Empty))
        End If
        dbcmd.Parameters.AddWithValue("@NUMDEST", If(NUMDEST, String.Empty))
        dbconn.Open()

        Dim rdr As OleDbDataReader
        rdr = dbcmd.ExecuteReader()

        ' Each row overwrites the same result object, so with several matches the last row read
        ' wins, and with none a default DestinazioneInfo is returned.
        Do While rdr.Read()
            result.COD_CF = rdr("COD_CF").ToString()
            ' A NULL column converts to an empty string here, and Integer.Parse then throws
            ' FormatException.
            result.NUMDEST = Integer.Parse(rdr("NUMDEST").ToString())
            result.DESCRIZIONE = rdr("DESCRIZIONE").ToString()
            result.INDIRIZZO = rdr("INDIRIZZO").ToString()
            result.CAP = rdr("CAP").ToString()
            result.COMUNE = rdr("COMUNE").ToString()
            result.CODZONA = rdr("CODZONA").ToString()
            result.PROVINCIA = rdr("PROVINCIA").ToString()
            result.DESTINAZIONEALTERNATIVA_RIFDESTMERCE = rdr("RIFERIMENTO_DEST_MERCE").ToString()
            result.DESTDEFAULT = Integer.Parse(rdr("DESTDEFAULT").ToString())
        Loop
        rdr.Close()

    End Using
    Return result
End Function


Public Shared Function GetDestinazioni(ByVal COD_CF As String) As List(Of DestinazioneInfo)

    Dim result As New List(Of DestinazioneInfo)

    Dim sql As String = "SELECT * FROM DESTINAZIONI "
    ' Without this WHERE clause the query returns the destinations of every COD_CF.
    If My.Settings.TipoUtente <> "D" Then
        sql &= " WHERE COD_CF= ? "
    End If
    Using dbconn As New OleDbConnection(My.Settings.prinevikConnectionString)
        Dim dbcmd As New OleDbCommand(sql, dbconn)
        If My.Settings.TipoUtente <> "D" Then
            dbcmd.Parameters.AddWithValue("@COD_CF", If(COD_CF, String.Empty))
        End If
        dbconn.Open()

        Dim rdr As OleDbDataReader
        rdr = dbcmd.ExecuteReader()

        ' One new DestinazioneInfo per row, added in reader order; no rows gives an empty list,
        ' not Nothing.
        Do While rdr.Read()
            Dim itm As New DestinazioneInfo
            itm.COD_CF = rdr("COD_CF").ToString()
            itm.NUMDEST = Integer.Parse(rdr("NUMDEST").ToString())
            itm.DESCRIZIONE = rdr("DESCRIZIONE").ToString()
            itm.INDIRIZZO = rdr("INDIRIZZO").ToString()
            itm.CAP = rdr("CAP").ToString()
            itm.COMUNE = rdr("COMUNE").ToString()
            itm.CODZONA = rdr("CODZONA").ToString()
            itm.PROVINCIA = rdr("PROVINCIA").ToString()
            itm.DESTINAZIONEALTERNATIVA_RIFDESTMERCE = rdr("RIFERIMENTO_DEST_MERCE").ToString()
            itm.DESTDEFAULT = Integer.Parse(rdr("DESTDEFAULT").ToString())

            result.Add(itm)
        Loop
        rdr.Close()

    End Using
    Return result
End Function

Public Shared Sub UpdateDestinazioneDefault(ByVal numDest As String, ByVal flagSeDestDefault As String)

    Using dbconn As New OleDbConnection(My.Settings.prinevikConnectionString)
        Dim sql As New StringBuilder
        sql.Append("UPDATE DESTINAZIONI SET ")
        sql.Append(" DESTDEFAULT = ?")
        ' Rows are matched by NUMDEST only, so every destination with that number gets the new
        ' flag, whatever its COD_CF.
        sql.Append(" WHERE NUMDEST = ?")
        Dim dbcmd As New OleDbCommand(sql.ToString, dbconn)
        ' Parameters are added as DESTDEFAULT then NUMDEST, the order of the two ? marks.
        dbcmd.Parameters.AddWithValue("@DESTDEFAULT", If(flagSeDestDefault, String.Empty))
        dbcmd.Parameters.AddWithValue("@NUMDEST", If(numDest, String.Empty))

        dbconn.Open()

        dbcmd.ExecuteNonQuery()

    End Using
End Sub

End Class
