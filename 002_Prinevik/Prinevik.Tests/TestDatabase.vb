Imports Mono.Data.Sqlite

''' <summary>
''' A new prinevik.mdb in a temporary DataDirectory: the file of the program's resources, brought up to
''' date by the program's own CheckDatabaseVersion.
''' </summary>
Public Class TestDatabase
    Implements IDisposable

    ''' <summary>
    ''' A unique folder per instance, removed with its contents in Dispose.
    ''' </summary>
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "prinevik-test-" & Guid.NewGuid.ToString("N"))

    ''' <summary>
    ''' Order matters. The file is written from the program's resource, and DataDirectory is set to
    ''' its folder. Only then is the private CheckDatabaseVersion invoked through reflection on the
    ''' application object, so the program updates this copy. If that method is renamed or made
    ''' Shared, GetMethod returns Nothing and the Invoke fails.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Folder)
        File.WriteAllBytes(FilePath, Global.Prinevik.My.Resources.Resources.prinevik)
        AppDomain.CurrentDomain.SetData("DataDirectory", Folder)
        GetType(Global.Prinevik.My.MyApplication).GetMethod("CheckDatabaseVersion", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Global.Prinevik.My.MyProject.Application, Nothing)
    End Sub

    ''' <summary>Two customers (one with a destination), three articles and a promotion, as a sync leaves them.</summary>
    Public Sub Catalogo()
        ' Customer 01001 has FLAG_IN_NOTA set to NO and 01002 to SI. Only 01001 gets a
        ' destination: number 1, marked as default with DESTDEFAULT 1.
        Query("INSERT INTO CLIENTI (COD_CF, RAG_SOC_CF, RAG_SOC_CF_INT, INDI_CF, CAP_CF, COMUNE_CF, PROVINCIA_CF, DES_PAGA, DES_TIPO_PORTO, RAGSOC_VETT, FLAG_IN_NOTA) VALUES " &
              "('01001', 'Ferramenta Bianchi', 'S.n.c.', 'Via Roma 10', '20100', 'Milano', 'MI', 'Bonifico 30 gg', 'Franco', 'BRT', 'NO'), " &
              "('01002', 'Edilizia Verdi', 'S.r.l.', 'Corso Italia 5', '10121', 'Torino', 'TO', 'Ri.Ba. 60 gg', 'Assegnato', 'SDA', 'SI')")
        Query("INSERT INTO DESTINAZIONI (COD_CF, NUMDEST, DESCRIZIONE, CODZONA, INDIRIZZO, CAP, COMUNE, PROVINCIA, DESTDEFAULT, RIFERIMENTO_DEST_MERCE) " &
              "VALUES ('01001', 1, 'Magazzino Bianchi', 'N1', 'Via Larga 3', '20090', 'Segrate', 'MI', 1, 'Sig. Neri')")
        ' All three rows share @p0, bound to Today. TASS08 has no QTAMIN (NULL), and KIT01 has a
        ' stock of 0, with GIACENZA2 holding text rather than a number.
        Query("INSERT INTO LISTINO (CDART, DESCRIZIONE, UM, PREZZO, GIACENZA, GIACENZA2, DATA, PROMO, DESCRPROMO, PESO, QTAMIN) VALUES " &
              "('VITE10', 'Vite zincata 10 mm', 'PZ', 0.25, 500, '500', @p0, 0, NULL, 0.01, 10), " &
              "('TASS08', 'Tassello nylon 8 mm', 'PZ', 0.12, 50, '50', @p0, 1, 'Natale', 0.005, NULL), " &
              "('KIT01', 'Kit fissaggio completo', 'CF', 12.9, 0, 'composto', @p0, 1, 'Natale', 1.2, 1)", Today)
        Query("INSERT INTO PROMO (PROMOID, DESCRIZIONE, PROMOMIN, PROMOMAX) VALUES (1, 'Natale', 5, 15), (2, 'Primavera', 2, 8)")
    End Sub

    ''' <summary>An order of customer 01001 dated the given day, with two lines, as ordineForm saves it; returns its id.</summary>
    Public Function Ordine(numero As String, data As Date, Optional inviato As Boolean = False) As Integer
        ' Parameters bind by position. @p0 is the order number, @p1 the delivery day (seven days
        ' after the order date), @p2 the sent flag and @p3 the order date.
        Query("INSERT INTO ORDINI (COD_CF, RAG_SOC_CF, RAG_SOC_CF_INT, INDI_CF, CAP_CF, COMUNE_CF, PROVINCIA_CF, TEL_CF, NUMERO, CONSEGNA, NOTEORDINE, INVIATO, " &
              "DES_PAGA, DES_TIPO_PORTO, RAGSOC_VETT, EMAILCC, DATAORDINE, NUMDEST, DES_DEST_MERCE, INDI_DEST_MERCE, CAP_DEST_MERCE, COMUNE_DEST_MERCE, " &
              "PROVINCIA_DEST_MERCE, RIFERIMENTO_DEST_MERCE, FLAG_IN_NOTA, NOTE_CONSEGNA) VALUES ('01001', 'Ferramenta Bianchi', 'S.n.c.', 'Via Roma 10', " &
              "'20100', 'Milano', 'MI', '02 1234567', @p0, @p1, 'Consegnare al mattino', @p2, 'Bonifico 30 gg', 'Franco', 'BRT', '', @p3, 1, 'Magazzino Bianchi', " &
              "'Via Larga 3', '20090', 'Segrate', 'MI', 'Sig. Neri', 'NO', '')", numero, data.AddDays(7), inviato, data)
        ' The new order's id is taken as the largest one, which holds because nothing else writes
        ' to this private file meanwhile.
        Dim id = CInt(Query("SELECT MAX(IDORDINE) FROM ORDINI").Rows(0)(0))
        ' Both lines hang on that id. Their figures agree with SC1 acting as a 0.5 factor: 0.25 ×
        ' 0.5 = 0.125, stored as 0.13, and 20 × 0.125 = 2.5. For TASS08, 0.12 × 0.5 = 0.06 and 5 ×
        ' 0.06 = 0.3.
        Query("INSERT INTO RIGHEORDINI (IDORDINE, CDART, DESCRIZIONE, UM, QTA, PREZZO, SC1, SC2, PREZZONETTO, IMPORTONETTO, PROMO, POS, DESCRPROMO, PESO, GIACENZA, COMPOSTO, NOTE_ARTICOLO) VALUES " &
              "(@p0, 'VITE10', 'Vite zincata 10 mm', 'PZ', 20, 0.25, 0.5, 0, 0.13, 2.5, 0, 1, '', 0.01, 500, 0, ''), " &
              "(@p0, 'TASS08', 'Tassello nylon 8 mm', 'PZ', 5, 0.12, 0.5, 0, 0.06, 0.3, 1, 2, 'Natale', 0.005, 50, 0, '')", id)
        Return id
    End Function

    Public ReadOnly Property FilePath As String
        Get
            Return Path.Combine(Folder, "prinevik.mdb")
        End Get
    End Property

    ''' <summary>Runs SQL straight on the file, outside the program.</summary>
    Public Shared Function QueryFile(file As String, sql As String, ParamArray values As Object()) As DataTable
        ' A new connection per call, closed together with the command by Using, so nothing stays
        ' open between queries.
        Using connection As New SqliteConnection("Data Source=" & file & ";Version=3"), command As New SqliteCommand(sql, connection)
            connection.Open()
            ' Values bind by position to @p0, @p1 and so on; with none given, the SQL runs with no
            ' parameters.
            For i = 0 To values.Length - 1
                command.Parameters.Add(New SqliteParameter("@p" & i, values(i)))
            Next
            Dim table As New DataTable
            ' Load reads every row into the table; for INSERT statements, the table comes back
            ' empty.
            table.Load(command.ExecuteReader())
            Return table
        End Using
    End Function

    Public Function Query(sql As String, ParamArray values As Object()) As DataTable
        Return QueryFile(FilePath, sql, values)
    End Function

    ''' <summary>
    ''' Pooled connections may still hold the file open, so the pools are cleared before the folder
    ''' is deleted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        SqliteConnection.ClearAllPools()
        Directory.Delete(Folder, True)
    End Sub
End Class
