' Reads and updates customer rows in the CLIENTI table through OleDb and normalises customer codes
' typed by users. GetCliente copies one row into a ClienteInfo. UpdateCliente writes the
' master-data columns back, and first creates the placeholder row with code "-1" when it is
' missing. CodiceClienteWrapper and NumDestinazione split a code such as "012-3" into its main
' part and its destination number. When the code starts with "c", that letter becomes "0" and one
' trailing variant suffix is removed.
Imports System.Data
Imports System.Data.OleDb

Public Class ClienteService

    Public Shared Function GetCliente(COD_CF As String) As ClienteInfo
        Dim retVal As New ClienteInfo

        ' The query uses a positional "?" placeholder, so this single unnamed parameter supplies
        ' COD_CF.
        Dim p As New OleDbParameter()
        p.DbType = DbType.[String]
        p.Value = COD_CF

        Using conn As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim tCMD As New OleDbCommand("SELECT * FROM CLIENTI WHERE COD_CF=?", conn)
            tCMD.Parameters.Add(p)
            conn.Open()
            Dim tR As OleDbDataReader = tCMD.ExecuteReader()
            ' With no matching row the loop never runs, and the caller gets a fresh ClienteInfo
            ' with its fields unset. With several matching rows, the values of the last one win.
            While tR.Read()
                ' A NULL column comes back as DBNull, whose ToString gives an empty string rather
                ' than Nothing.
                retVal.COD_CF = tR("COD_CF").ToString
                retVal.RAG_SOC_CF = tR("RAG_SOC_CF").ToString
                retVal.RAG_SOC_CF_INT = tR("RAG_SOC_CF_INT").ToString
                retVal.INDI_CF = tR("INDI_CF").ToString
                retVal.CAP_CF = tR("CAP_CF").ToString
                retVal.COMUNE_CF = tR("COMUNE_CF").ToString
                retVal.PROVINCIA_CF = tR("PROVINCIA_CF").ToString()
                retVal.TEL_CF = tR("TEL_CF").ToString()
                retVal.FAX_CF = tR("FAX_CF").ToString()
                retVal.E_MAIL_CF = tR("E_MAIL_CF").ToString()
                retVal.P_IVA_CF = tR("P_IVA_CF").ToString()

                retVal.DES_PAGA = tR("DES_PAGA").ToString()
                retVal.DES_TIPO_PORTO = tR("DES_TIPO_PORTO").ToString()
                retVal.DES_TIPO_TRAS = tR("DES_TIPO_TRAS").ToString()
                retVal.RAGSOC_VETT = tR("RAGSOC_VETT").ToString()
                retVal.EMAILCC = tR("EMAILCC").ToString()
                retVal.INDI_DEST_MERCE = tR("INDI_DEST_MERCE").ToString()
                retVal.CAP_DEST_MERCE = tR("CAP_DEST_MERCE").ToString()
                retVal.COMUNE_DEST_MERCE = tR("COMUNE_DEST_MERCE").ToString()
                retVal.PROVINCIA_DEST_MERCE = tR("PROVINCIA_DEST_MERCE").ToString()
                retVal.FLAG_IN_NOTA = tR("FLAG_IN_NOTA").ToString()
                retVal.NOTE_CONSEGNA = tR("NOTE_CONSEGNA").ToString()

            End While
            tR.Close()
        End Using

        Return retVal
    End Function

    Public Shared Sub UpdateCliente(objCliente As ClienteInfo)

        ' The "-1" row must exist before the UPDATE, or the UPDATE would change nothing.
        ' GetCliente leaves COD_CF empty when the row is missing, and that is the signal to insert
        ' it.
        If (objCliente.COD_CF = "-1") Then
            Dim testGet As ClienteInfo = GetCliente("-1")
            If String.IsNullOrEmpty(testGet.COD_CF) Then CreaClienteDefault()
        End If
        Using conn As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim tCMDText As New Text.StringBuilder()
            ' Only the name, address, contact and VAT columns are written here. The payment,
            ' shipping and delivery columns read by GetCliente stay as they are in the table.
            tCMDText.Append("UPDATE CLIENTI SET ")
            tCMDText.Append("RAG_SOC_CF=?,")
            tCMDText.Append("RAG_SOC_CF_INT=?,")
            tCMDText.Append("INDI_CF=?,")
            tCMDText.Append("CAP_CF=?,")
            tCMDText.Append("COMUNE_CF=?,")
            tCMDText.Append("PROVINCIA_CF=?,")
            tCMDText.Append("TEL_CF=?,")
            tCMDText.Append("FAX_CF=?,")
            tCMDText.Append("E_MAIL_CF=?,")
            tCMDText.Append("P_IVA_CF=? ")
            tCMDText.Append("WHERE COD_CF=?")

            Dim tCmd As New OleDbCommand(tCMDText.ToString, conn)

            ' OleDb binds parameters by position, not by name, so these Add calls must stay in the
            ' same order as the "?" marks. COD_CF comes last to match the WHERE clause.
            tCmd.Parameters.Add("RAG_SOC_CF", OleDbType.VarWChar, 255, "RAG_SOC_CF").Value = objCliente.RAG_SOC_CF
            tCmd.Parameters.Add("RAG_SOC_CF_INT", OleDbType.VarWChar, 80, "RAG_SOC_CF_INT").Value = objCliente.RAG_SOC_CF_INT
            tCmd.Parameters.Add("INDI_CF", OleDbType.VarWChar, 80, "INDI_CF").Value = objCliente.INDI_CF
            tCmd.Parameters.Add("CAP_CF", OleDbType.VarWChar, 12, "CAP_CF").Value = objCliente.CAP_CF
            tCmd.Parameters.Add("COMUNE_CF", OleDbType.VarWChar, 120, "COMUNE_CF").Value = objCliente.COMUNE_CF
            tCmd.Parameters.Add("PROVINCIA_CF", OleDbType.VarWChar, 5, "PROVINCIA_CF").Value = objCliente.PROVINCIA_CF
            tCmd.Parameters.Add("TEL_CF", OleDbType.VarWChar, 60, "TEL_CF").Value = objCliente.TEL_CF
            tCmd.Parameters.Add("FAX_CF", OleDbType.VarWChar, 60, "FAX_CF").Value = objCliente.FAX_CF
            tCmd.Parameters.Add("E_MAIL_CF", OleDbType.VarWChar, 120, "E_MAIL_CF").Value = objCliente.E_MAIL_CF
            tCmd.Parameters.Add("P_IVA_CF", OleDbType.VarWChar, 20, "P_IVA_CF").Value = objCliente.P_IVA_CF
            tCmd.Parameters.Add("COD_CF", OleDbType.VarWChar, 12, "COD_CF").Value = objCliente.COD_CF

            conn.Open()
            tCmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Inserts the placeholder customer with code "-1" and the default company name "LA TUA DITTA".
    ''' No other column is filled.
    ''' </summary>
    Private Shared Sub CreaClienteDefault()

        Using conn As New OleDbConnection(My.Settings.prinevikConnectionString)
            Dim tCMDText As New Text.StringBuilder()
            tCMDText.Append("INSERT INTO CLIENTI (")
            tCMDText.Append("COD_CF,")
            tCMDText.Append("RAG_SOC_CF")
            tCMDText.Append(")")
            tCMDText.Append("VALUES (")
            ' The values are written into the SQL text as double-quoted literals, so this command
            ' takes no parameters.
            tCMDText.Append("""-1"",""LA TUA DITTA""")
            tCMDText.Append(")")

            Dim tCmd As New OleDbCommand(tCMDText.ToString, conn)
            conn.Open()
            tCmd.ExecuteNonQuery()
            conn.Close()
        End Using

    End Sub

    Public Shared Function CodiceClienteWrapper(codCf As String) As String

        ' Example: "C12b-3" becomes "c12b-3" and then "012b-3". Replace changes every "c" in the
        ' string, not just the first. The suffix check then sees "3" at the end, so nothing is
        ' removed. The result after the split is "012b".
        If (codCf.StartsWith("c", StringComparison.OrdinalIgnoreCase)) Then
            'il codice inizia con una "c"
            codCf = codCf.ToLower().Replace("c", "0")
            ' The suffix is checked on the whole code, destination included. So the b/e/g/et
            ' suffix is removed only when the code has no "-" part.
            codCf = mappa_CodiceCliente_su_CodicePrincipale(codCf)
        End If

        If Not codCf.Contains("-") Then
            Return codCf
        Else
            ' With several dashes, only the text before the first one is kept.
            Return codCf.Split("-"c)(0)
        End If

    End Function


    Public Shared Function NumDestinazione(codCf As String) As String
        If Not codCf.Contains("-") Then
            Return String.Empty
        Else
            ' Returns the second dash-separated part. For "012-3" that is "3", and any later parts
            ' are ignored.
            Return codCf.Split("-"c)(1)
        End If
    End Function


    Private Shared Function mappa_CodiceCliente_su_CodicePrincipale(username As String) As String

        ' A single trailing b, e or g is dropped: "045e" gives "045". Codes ending in "et" end
        ' with "t", so they never match this branch and fall through to the two-character case.
        If (username.EndsWith("b", StringComparison.OrdinalIgnoreCase) _
            Or username.EndsWith("e", StringComparison.OrdinalIgnoreCase) _
            Or username.EndsWith("g", StringComparison.OrdinalIgnoreCase)) Then

            Return username.Substring(0, username.Length - 1)
        ElseIf (username.EndsWith("et", StringComparison.OrdinalIgnoreCase)) Then
            ' Example: "045et" gives "045".
            Return username.Substring(0, username.Length - 2)
        Else
            Return username

        End If
    End Function

End Class
