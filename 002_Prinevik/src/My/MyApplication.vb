' Prepares the application at startup. It sets the DevExpress default appearance font, points the
' "DataDirectory" slot at a PRINEVIK folder under the user's roaming application data, and creates
' the Access database from an embedded resource when the file is missing. Once per new application
' version, it backs up the file and brings its schema up to date. The schema version is kept per
' module in the SOLVERSION table; CheckDatabaseVersion reads it, runs each UpgradeNNNN step whose
' starting version matches, and rereads it after each step. Each step opens its own OleDb
' connection, runs its DDL, then records its own number through UpdateModuleVersion.
Imports System.Data.OleDb
Imports System.Text
Imports System.IO

Imports PrilavelUtil2
Namespace My
Partial Friend Class MyApplication

    ''' <summary>
    ''' Holds the full path of the database file; it stays empty until Startup fills it, so
    ''' DbFilePath read before Startup returns an empty string.
    ''' </summary>
    Private _dbFilePath As String = String.Empty
    Public ReadOnly Property DbFilePath() As String
        Get
            Return _dbFilePath
        End Get
    End Property

    ''' <summary>
    ''' Order matters here: the data slot must be set before the database path is built from it, and
    ''' the file must exist before the upgrade block copies and alters it.
    ''' </summary>
    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        'DEVEXPRESS SETTINGS
        DevExpress.Utils.AppearanceObject.DefaultFont = New System.Drawing.Font(DevExpress.Utils.AppearanceObject.DefaultFont.FontFamily, 10)
        ' Stores the folder in the AppDomain data slot "DataDirectory"; the next step reads it
        ' back to build the path, for example ...\AppData\Roaming\PRINEVIK\prinevik.mdb on a
        ' typical Windows profile.
        AppDomain.CurrentDomain.SetData("DataDirectory", Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "PRINEVIK"))
        'END DEVEXPRESS SETTINGS

        _dbFilePath = Path.Combine(AppDomain.CurrentDomain.GetData("DataDirectory").ToString, "prinevik.mdb")

        ' CreateDirectory is reached only when the folder is missing; without it, WriteAllBytes
        ' below would fail on a first run because the folder would not exist.
        If Not System.IO.Directory.Exists(IO.Path.GetDirectoryName(DbFilePath)) Then
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(DbFilePath))
        End If
        ' An existing database is never overwritten: the embedded resource bytes are written only
        ' when no file exists, and that fresh copy then goes through the version check below when
        ' the settings version differs.
        If Not System.IO.File.Exists(DbFilePath) Then System.IO.File.WriteAllBytes(DbFilePath, My.Resources.prinevik)

        If My.Settings.NeedUpgrade <> My.Application.Info.Version.ToString Then
            ' The backup name is year, two-digit month, day, hour and minute followed by
            ' "_prinevik.mdb". Two runs of this block within the same minute produce the same name.
            Dim copied As String = IO.Path.Combine(IO.Path.GetDirectoryName(DbFilePath), String.Format("{0}{1}{2}{3}{4}_prinevik.mdb", Now.Year, Now.Month.ToString("00"), Now.Day.ToString("00"), Now.Hour.ToString("00"), Now.Minute.ToString("00")))
            ' The copy is taken before CheckDatabaseVersion, so it holds the schema and data as
            ' they were before any upgrade step. A copy of this name from a run in the same minute
            ' is kept as it is.
            If Not File.Exists(copied) Then File.Copy(DbFilePath, copied)
            ' If an upgrade step throws, the settings lines below are not reached. NeedUpgrade
            ' then keeps its old value, and the whole block, backup included, runs again at the
            ' next start.
            CheckDatabaseVersion()
            ' Settings.Upgrade copies user settings from the previous application version, which
            ' would also bring back the old NeedUpgrade value; assigning NeedUpgrade afterwards
            ' keeps the new version string.
            My.Settings.Upgrade()
            My.Settings.NeedUpgrade = My.Application.Info.Version.ToString()
            ' Both service addresses are overwritten on every version change, so a value edited by
            ' the user is replaced when a new version first starts.
            My.Settings.WebService = "https://service.example/solservice.asmx"
            My.Settings.WebServiceDNN = "https://catalog.example/DesktopModules/Catalogo/Solservice.asmx"
            ' Save writes the new values to the user settings store and Reload reads them back, so
            ' later reads of My.Settings see what was stored.
            My.Settings.Save()
            My.Settings.Reload()
        End If
    End Sub

    ''' <summary>
    ''' The dialog offers Yes to continue and No to quit, with No as the default button, so pressing
    ''' Enter closes the application; setting ExitApplication to False keeps it running after the
    ''' exception.
    ''' </summary>
    Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        If MessageBox.Show("La richiesta non è stata eseguita correttamente a causa di questo problema: " + vbCr + vbLf + e.Exception.Message + vbCrLf + "Dati per il supporto tecnico :" + vbCrLf + e.Exception.ToString + vbCrLf + "E' consigliato chiudere e riavviare l'applicazione. Se il problema persiste contattare il supporto tecnico." + vbCrLf + "Vuoi proseguire ugualmente ?", "Errore", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            e.ExitApplication = True
        Else
            e.ExitApplication = False
        End If
    End Sub


    ''' <summary>
    ''' Brings the DB module to the latest version known here through a fixed chain of checks. Each
    ''' If compares against the value read back after the previous step, so one call can climb
    ''' several steps. For example, a database at 2510 runs CancellaArticoliListino and Upgrade2520,
    ''' then 2530, 2540, 2550 and 2560, ending at 2560. A version not named in any check, 2560
    ''' included, passes through unchanged.
    ''' </summary>
    Private Sub CheckDatabaseVersion()
        'Verifica se la tabella di versionamento solversion è presente
        'nel caso non fosse presente esegue la creazione e rende disponibile
        'il sistema di versionamento
        Dim flagTableExists As Boolean = False
        ' Looks for SOLVERSION among the tables the provider lists, comparing names in lower case
        ' so SOLVERSION and solversion both match.
        Using con As New System.Data.OleDb.OleDbConnection(My.Settings.prinevikConnectionString)
            Dim table As DataTable
            con.Open()
            table = con.GetSchema("Tables")
            For i As Integer = 0 To table.Rows.Count - 1
                If table.Rows(i)("TABLE_NAME").ToString.ToLower = "solversion" Then
                    flagTableExists = True
                    Exit For
                End If
            Next
            con.Close()
        End Using
        ' A database without the version table gets one seeded at 2100, so its chain starts at
        ' Upgrade2200 and the steps up to 2100 never run for it.
        If flagTableExists = False Then
            MakeVersionTable()
        End If
        Dim moduleVersion As String = GetModuleVersion("DB")
        ' An empty result means SOLVERSION has no DB row or holds a null version; the method stops
        ' without running any step, and Startup still goes on to update the settings.
        If moduleVersion = String.Empty Then
            MsgBoxManager.ShowMessage("Il database non è aggiornabile. Contatta il supporto tecnico.", MessageBoxIcon.Error, MessageBoxButtons.OK)
            Exit Sub
        End If
        ' The checks must stay in ascending order: each If tests the value reread after the step
        ' above it, so moving a block above its predecessor would skip it for databases that pass
        ' through both.
        If moduleVersion = "1006" Then
            Upgrade1007()
            ' Rereading from the table instead of assuming the new number means that a step which
            ' did not write its version stops the chain at that point.
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1007" Then
            Upgrade1008()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1008" Then
            Upgrade1009()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1009" Then
            Upgrade1100()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1100" Then
            Upgrade1101()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1101" Then
            Upgrade1102()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1102" Then
            Upgrade1103()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1103" Then
            Upgrade1104()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1104" Then
            Upgrade1105()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1105" Then
            Upgrade1106()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1106" Then
            Upgrade1107()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1107" Then
            Upgrade1108()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1108" Then
            Upgrade1109()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1109" Then
            Upgrade1110()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1110" Then
            Upgrade1111()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1111" Then
            Upgrade1112()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1112" Then
            Upgrade1113()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1113" Then
            Upgrade1114()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1114" Then
            Upgrade1115()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1115" Then
            Upgrade1116()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "1116" Then
            Upgrade2100()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2100" Then
            Upgrade2200()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2200" Then
            Upgrade2300()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2300" Then
            Upgrade2400()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2400" Then
            Upgrade2420()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2420" Then
            Upgrade2430()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2430" Then
            Upgrade2440()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2440" Then
            Upgrade2450()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2450" Then
            Upgrade2460()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2460" Then
            Upgrade2480()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2480" Then
            Upgrade2500()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2500" Then
            Upgrade2510()
            moduleVersion = GetModuleVersion("DB")
        End If
        ' Only databases at 2510 go through CancellaArticoliListino, which empties LISTINO before
        ' QTAMIN is added; databases already past 2510 keep their LISTINO rows.
        If moduleVersion = "2510" Then
            CancellaArticoliListino()
            Upgrade2520()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2520" Then
            Upgrade2530()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2530" Then
            Upgrade2540()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2540" Then
            Upgrade2550()
            moduleVersion = GetModuleVersion("DB")
        End If
        If moduleVersion = "2550" Then
            Upgrade2560()
            moduleVersion = GetModuleVersion("DB")
        End If

    End Sub

    ''' <summary>
    ''' Creates SOLVERSION with text columns MODULO and VERSIONE and inserts a single DB row at
    ''' 2100. Both statements run on one connection through the same command object, with
    ''' CommandText swapped between them; no key or unique constraint is declared on MODULO.
    ''' </summary>
    Private Sub MakeVersionTable()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("CREATE TABLE SOLVERSION (")
        strSQL.Append("MODULO NVARCHAR(50),")
        strSQL.Append("VERSIONE NVARCHAR(50)")
        strSQL.Append(")")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            strSQL.Append("INSERT INTO SOLVERSION (MODULO, VERSIONE)")
            strSQL.Append("VALUES ('DB','2100')")
            cmd.CommandText = strSQL.ToString
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Returns the VERSIONE of the first matching row, since ExecuteScalar yields the first column
    ''' of the first row. No matching row gives Nothing and so String.Empty; a null VERSIONE comes
    ''' back as DBNull, whose ToString is also an empty string, so callers see both cases alike.
    ''' </summary>
    Private Function GetModuleVersion(ByVal modulo As String) As String
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("SELECT VERSIONE FROM SOLVERSION WHERE MODULO=?")
        Dim v As Object
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            ' OleDb binds ? placeholders by position, not by name, so the parameter name here is
            ' only a label.
            cmd.Parameters.Add(New OleDbParameter("MODULO", modulo))
            con.Open()
            v = cmd.ExecuteScalar
            con.Close()
            If v Is Nothing Then
                Return String.Empty
            Else
                Return v.ToString()
            End If
        End Using
    End Function

    ''' <summary>
    ''' Parameters are added in the order of the ? marks, VERSIONE first and then MODULO; swapping
    ''' the two Add calls would write the module name into VERSIONE. With no DB row the UPDATE
    ''' changes nothing and raises no error.
    ''' </summary>
    Private Sub UpdateModuleVersion(ByVal modulo As String, ByVal versione As String)
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append(" UPDATE SOLVERSION SET VERSIONE=?")
        strSQL.Append(" WHERE MODULO=?")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            cmd.Parameters.Add(New OleDbParameter("VERSIONE", versione))
            cmd.Parameters.Add(New OleDbParameter("MODULO", modulo))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Adds four nullable text columns to CLIENTI in one ALTER TABLE statement, then records 1007.
    ''' The version is written through UpdateModuleVersion's own connection after this one is
    ''' closed, and only when the ALTER succeeded, since an exception skips that call.
    ''' </summary>
    Private Sub Upgrade1007()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE CLIENTI ")
        strSQL.Append("ADD DES_PAGA NVARCHAR(60) NULL,")
        strSQL.Append("DES_TIPO_PORTO NVARCHAR(50) NULL,")
        strSQL.Append("DES_TIPO_TRAS NVARCHAR(50) NULL,")
        strSQL.Append("RAGSOC_VETT NVARCHAR(60) NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            UpdateModuleVersion("DB", "1007")
        End Using
    End Sub

    ''' <summary>
    ''' Adds to ORDINI the same four columns, with the same sizes, that Upgrade1007 added to
    ''' CLIENTI, then records 1008.
    ''' </summary>
    Private Sub Upgrade1008()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE ORDINI ")
        strSQL.Append("ADD DES_PAGA NVARCHAR(60) NULL,")
        strSQL.Append("DES_TIPO_PORTO NVARCHAR(50) NULL,")
        strSQL.Append("DES_TIPO_TRAS NVARCHAR(50) NULL,")
        strSQL.Append("RAGSOC_VETT NVARCHAR(60) NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            UpdateModuleVersion("DB", "1008")
        End Using
    End Sub

    ''' <summary>
    ''' Changes no schema; it only moves the version forward so the chain reaches the next check.
    ''' </summary>
    Private Sub Upgrade1009()
        UpdateModuleVersion("DB", "1009")
    End Sub
    Private Sub Upgrade1100()
        UpdateModuleVersion("DB", "1100")
    End Sub

    ''' <summary>
    ''' Adds EMAILCC to CLIENTI and then to ORDINI on one connection with no transaction, so if the
    ''' second ALTER fails, CLIENTI keeps its new column while the version stays at 1100.
    ''' </summary>
    Private Sub Upgrade1101()
        'CLIENTI/ORDINI
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE CLIENTI ")
        strSQL.Append("ADD EMAILCC NVARCHAR(200) NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            strSQL.Append("ALTER TABLE ORDINI ")
            strSQL.Append("ADD EMAILCC NVARCHAR(200) NULL")
            cmd = New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "1101")
    End Sub


    ''' <summary>
    ''' Adds DATAORDINE to ORDINI and fills it on every existing order with Today, which carries the
    ''' date with a midnight time; orders stored before this step therefore show the upgrade day as
    ''' their date.
    ''' </summary>
    Private Sub Upgrade1102()
        'ORDINI
        'DATAORDINE
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE ORDINI ")
        strSQL.Append("ADD DATAORDINE DATE NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            strSQL.Append("UPDATE ORDINI ")
            strSQL.Append("SET DATAORDINE=?")
            cmd = New OleDbCommand(strSQL.ToString, con)
            cmd.Parameters.Add(New OleDbParameter("DATAORDINE", Today))
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "1102")
    End Sub

    ''' <summary>
    ''' Adds POS to RIGHEORDINI and sets it to 0 on every existing row, so older rows hold a number
    ''' instead of null.
    ''' </summary>
    Private Sub Upgrade1103()
        'RIGHEORDINI
        'POS
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE RIGHEORDINI ")
        strSQL.Append("ADD POS INT NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            strSQL.Append("UPDATE RIGHEORDINI ")
            strSQL.Append("SET POS=0")
            cmd = New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "1103")
    End Sub

    ''' <summary>
    ''' Like the other version-only steps, this writes its number and touches no table.
    ''' </summary>
    Private Sub Upgrade1104()
        UpdateModuleVersion("DB", "1104")
    End Sub

    Private Sub Upgrade1105()
        UpdateModuleVersion("DB", "1105")
    End Sub

    Private Sub Upgrade1106()
        UpdateModuleVersion("DB", "1106")
    End Sub

    Private Sub Upgrade1107()
        UpdateModuleVersion("DB", "1107")
    End Sub

    Private Sub Upgrade1108()
        UpdateModuleVersion("DB", "1108")
    End Sub

    ''' <summary>
    ''' Creates CACHE with COD_CF as its primary key, so it holds at most one EMAILCC value per
    ''' COD_CF.
    ''' </summary>
    Private Sub Upgrade1109()
        'NUOVA TABELLA CACHE
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("CREATE TABLE CACHE (")
        strSQL.Append("COD_CF NVARCHAR(12) NOT NULL,")
        strSQL.Append("EMAILCC NVARCHAR(200),")
        strSQL.Append("CONSTRAINT PK_COD_CF PRIMARY KEY (COD_CF)")
        strSQL.Append(")")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "1109")
    End Sub

    Private Sub Upgrade1110()
        UpdateModuleVersion("DB", "1110")
    End Sub

    Private Sub Upgrade1111()
        UpdateModuleVersion("DB", "1111")
    End Sub
    ''' <summary>
    ''' Adds the same four delivery address columns, with the same sizes, to CLIENTI and to ORDINI
    ''' in two statements on one connection.
    ''' </summary>
    Private Sub Upgrade1112()
        'CLIENTI/ORDINI
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE CLIENTI ")
        strSQL.Append("ADD ")
        strSQL.Append("INDI_DEST_MERCE NVARCHAR(80) NULL,")
        strSQL.Append("CAP_DEST_MERCE NVARCHAR(12) NULL,")
        strSQL.Append("COMUNE_DEST_MERCE NVARCHAR(60) NULL,")
        strSQL.Append("PROVINCIA_DEST_MERCE NVARCHAR(12) NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            strSQL.Append("ALTER TABLE ORDINI ")
            strSQL.Append("ADD ")
            strSQL.Append("INDI_DEST_MERCE NVARCHAR(80) NULL,")
            strSQL.Append("CAP_DEST_MERCE NVARCHAR(12) NULL,")
            strSQL.Append("COMUNE_DEST_MERCE NVARCHAR(60) NULL,")
            strSQL.Append("PROVINCIA_DEST_MERCE NVARCHAR(12) NULL")
            cmd = New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "1112")
    End Sub

    ''' <summary>
    ''' Runs four statements in order on one connection: DESCRPROMO on LISTINO, the new PROMO table,
    ''' DESCRPROMO on RIGHEORDINI, then the fill. The UPDATE must come after the RIGHEORDINI ALTER
    ''' because it writes the column that ALTER adds; it sets 'BIR' only on rows whose PROMO is 1
    ''' and leaves the rest null.
    ''' </summary>
    Private Sub Upgrade1113()
        'LISTINO
        'DESCRPROMO
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE LISTINO ")
        strSQL.Append("ADD DESCRPROMO NVARCHAR(50) NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            ' PROMOMIN and PROMOMAX are both required DECIMAL(18,4) values, and DESCRIZIONE is
            ' required text of up to 50 characters.
            strSQL.Append("CREATE TABLE PROMO (")
            strSQL.Append("PROMOID INT NOT NULL,")
            strSQL.Append("DESCRIZIONE NVARCHAR(50) NOT NULL,")
            strSQL.Append("PROMOMIN DECIMAL(18,4) NOT NULL,")
            strSQL.Append("PROMOMAX DECIMAL(18,4) NOT NULL")
            strSQL.Append(")")
            cmd = New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            strSQL.Append("ALTER TABLE RIGHEORDINI ")
            strSQL.Append("ADD DESCRPROMO NVARCHAR(50) NULL")
            cmd = New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            strSQL.Append("UPDATE RIGHEORDINI ")
            strSQL.Append("SET DESCRPROMO='BIR' WHERE PROMO=1")
            cmd = New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "1113")
    End Sub
    Private Sub Upgrade1114()
        UpdateModuleVersion("DB", "1114")
    End Sub
    Private Sub Upgrade1115()
        UpdateModuleVersion("DB", "1115")
    End Sub

    Private Sub Upgrade1116()
        UpdateModuleVersion("DB", "1116")
    End Sub

    ''' <summary>
    ''' Adds FLAG_IN_NOTA to CLIENTI and ORDINI. Because 2100 is also the version a freshly seeded
    ''' SOLVERSION starts at, databases that got the table from MakeVersionTable never run this
    ''' step.
    ''' </summary>
    Private Sub Upgrade2100()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE CLIENTI ")
        strSQL.Append("ADD ")
        strSQL.Append("FLAG_IN_NOTA NVARCHAR(10) NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            strSQL.Append("ALTER TABLE ORDINI ")
            strSQL.Append("ADD ")
            strSQL.Append("FLAG_IN_NOTA NVARCHAR(10) NULL")
            cmd = New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "2100")
    End Sub


    ''' <summary>
    ''' Adds PESO and GIACENZA2 to LISTINO and PESO to RIGHEORDINI in three statements, with both
    ''' PESO columns as DECIMAL(18,2).
    ''' </summary>
    Private Sub Upgrade2200()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE LISTINO ")
        strSQL.Append("ADD ")
        strSQL.Append("PESO DECIMAL(18,2) NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            strSQL.Append("ALTER TABLE LISTINO ")
            strSQL.Append("ADD ")
            strSQL.Append("GIACENZA2 NVARCHAR(100) NULL")
            cmd = New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            strSQL.Append("ALTER TABLE RIGHEORDINI ")
            strSQL.Append("ADD ")
            strSQL.Append("PESO DECIMAL(18,2) NULL")
            cmd = New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "2200")
    End Sub

    Private Sub Upgrade2300()
        UpdateModuleVersion("DB", "2300")
    End Sub
    Private Sub Upgrade2400()
        UpdateModuleVersion("DB", "2400")
    End Sub
    Private Sub Upgrade2420()
        UpdateModuleVersion("DB", "2420")
    End Sub
    Private Sub Upgrade2430()
        UpdateModuleVersion("DB", "2430")
    End Sub

    ''' <summary>
    ''' Adds NOTE_CONSEGNA, up to 255 characters, to CLIENTI and then to ORDINI.
    ''' </summary>
    Private Sub Upgrade2440()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE CLIENTI ")
        strSQL.Append("ADD ")
        strSQL.Append("NOTE_CONSEGNA NVARCHAR(255) NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            strSQL.Append("ALTER TABLE ORDINI ")
            strSQL.Append("ADD ")
            strSQL.Append("NOTE_CONSEGNA NVARCHAR(255) NULL")
            cmd = New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "2440")
    End Sub
    Private Sub Upgrade2450()
        UpdateModuleVersion("DB", "2450")
    End Sub
    Private Sub Upgrade2460()
        UpdateModuleVersion("DB", "2460")
    End Sub

    Private Sub Upgrade2480()
        UpdateModuleVersion("DB", "2480")
    End Sub


    ''' <summary>
    ''' Adds GIACENZA to RIGHEORDINI as an integer, while the GIACENZA2 that Upgrade2200 added to
    ''' LISTINO is text, so the two do not share a type.
    ''' </summary>
    Private Sub Upgrade2500()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE RIGHEORDINI ")
        strSQL.Append("ADD ")
        strSQL.Append("GIACENZA INT NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "2500")
    End Sub
    ''' <summary>
    ''' Adds COMPOSTO to RIGHEORDINI as a BIT column in a single statement.
    ''' </summary>
    Private Sub Upgrade2510()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE RIGHEORDINI ")
        strSQL.Append("ADD ")
        strSQL.Append("COMPOSTO BIT NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "2510")
    End Sub

    ''' <summary>
    ''' Adds QTAMIN to LISTINO; when reached from 2510, the table has just been emptied, so the
    ''' column starts on an empty table.
    ''' </summary>
    Private Sub Upgrade2520()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE LISTINO ")
        strSQL.Append("ADD ")
        strSQL.Append("QTAMIN INT NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "2520")
    End Sub
    ''' <summary>
    ''' Creates DESTINAZIONI, where each row ties a NUMDEST and DESTDEFAULT to a COD_CF, and adds
    ''' NUMDEST and DES_DEST_MERCE to ORDINI. Upgrade2550 alters DESTINAZIONI, so it depends on this
    ''' step having run first.
    ''' </summary>
    Private Sub Upgrade2530()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("CREATE TABLE DESTINAZIONI (")
        strSQL.Append("COD_CF NVARCHAR(12) NOT NULL, ")
        strSQL.Append("NUMDEST INT NOT NULL, ")
        strSQL.Append("DESCRIZIONE NVARCHAR(250) NOT NULL, ")
        strSQL.Append("CODZONA NVARCHAR(10) NOT NULL, ")
        strSQL.Append("INDIRIZZO NVARCHAR(100) NULL, ")
        strSQL.Append("CAP NVARCHAR(100) NULL, ")
        strSQL.Append("COMUNE NVARCHAR(100) NULL, ")
        strSQL.Append("PROVINCIA NVARCHAR(100) NULL, ")
        strSQL.Append("DESTDEFAULT INT NOT NULL ")
        strSQL.Append(")")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            strSQL.Append("ALTER TABLE ORDINI ")
            strSQL.Append("ADD ")
            strSQL.Append("NUMDEST INT NULL ")
            cmd = New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            strSQL = New StringBuilder
            strSQL.Append("ALTER TABLE ORDINI ")
            strSQL.Append("ADD ")
            strSQL.Append("DES_DEST_MERCE NVARCHAR(250) NULL ")
            cmd = New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "2530")
    End Sub
    ''' <summary>
    ''' Adds NOTE_ARTICOLO, up to 255 characters, to RIGHEORDINI in a single statement.
    ''' </summary>
    Private Sub Upgrade2540()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE RIGHEORDINI ")
        strSQL.Append("ADD ")
        strSQL.Append("NOTE_ARTICOLO NVARCHAR(255) NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "2540")
    End Sub
    ''' <summary>
    ''' Reachable only after Upgrade2530 has created DESTINAZIONI; the doubled space after TABLE
    ''' does not change the statement.
    ''' </summary>
    Private Sub Upgrade2550()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE  DESTINAZIONI ")
        strSQL.Append("ADD ")
        strSQL.Append("RIFERIMENTO_DEST_MERCE NVARCHAR(255) NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "2550")
    End Sub
    ''' <summary>
    ''' Adds to ORDINI the same RIFERIMENTO_DEST_MERCE column that Upgrade2550 added to
    ''' DESTINAZIONI; as the last step of the chain, it leaves the DB module at 2560.
    ''' </summary>
    Private Sub Upgrade2560()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("ALTER TABLE  ORDINI ")
        strSQL.Append("ADD ")
        strSQL.Append("RIFERIMENTO_DEST_MERCE NVARCHAR(255) NULL")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
        UpdateModuleVersion("DB", "2560")
    End Sub
    ''' <summary>
    ''' Removes every row from LISTINO using the Access DELETE * FROM form, with no WHERE clause and
    ''' without touching SOLVERSION; its only caller is the 2510 branch of CheckDatabaseVersion.
    ''' </summary>
    Private Sub CancellaArticoliListino()
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder
        strSQL.Append("DELETE * ")
        strSQL.Append("FROM ")
        strSQL.Append("LISTINO")
        Using con As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim cmd As New OleDbCommand(strSQL.ToString, con)
            cmd.CommandType = CommandType.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End Using
    End Sub

End Class
End Namespace
