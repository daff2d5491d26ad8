#Region " Usings "
Imports System
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
#End Region

''' <summary>
''' Encrypts and decrypts strings with RijndaelManaged using the shared key and IV below. Ciphertext
''' is passed around as Base64 text, and every member is Shared.
''' </summary>
Public Class CryptoManager

#Region " Variabili statiche "
    Private Shared ivb() As Byte = Convert.FromBase64String("PlaceholderIVBase64AAA==")
    Private Shared keyb() As Byte = Convert.FromBase64String("PlaceholderKeyBase64PlaceholderKeyBase64AAA=")
#End Region

#Region " Costruttore della classe "
    'nessun costruttore!
#End Region

#Region " Metodi Pubblici "
#Region " Metodo EncryptString "
    ''' <summary>
    ''' Default Rijndael settings (CBC, PKCS7 padding) round the output up to 16-byte blocks: 5
    ''' UTF-8 bytes become 16 bytes, or 24 Base64 characters.
    ''' </summary>
    Public Shared Function EncryptString(ByVal src As String) As String

        Dim s As MemoryStream
        Dim cs As CryptoStream
        Dim rea As RijndaelManaged
        Dim b(), restorage(-1) As Byte

        b = Encoding.UTF8.GetBytes(src.ToCharArray())

        s = New MemoryStream()

        rea = New RijndaelManaged()
        cs = New CryptoStream(s, _
          rea.CreateEncryptor(keyb, ivb), _
          CryptoStreamMode.Write)
        Try
            cs.Write(b, 0, b.Length)
            ' Writes the padded last block before the stream bytes are copied out.
            cs.FlushFinalBlock()

            restorage = s.ToArray()

        Finally
            s.Close()
            cs.Close()
        End Try

        EncryptString = Convert.ToBase64String(restorage)

    End Function

#End Region

#Region " Metodo Decrypt "

    Public Shared Function DecryptString(ByVal src As String) As String

        Dim cs As CryptoStream
        Dim b() As Byte
        Dim s As MemoryStream
        Dim rea As RijndaelManaged
        Dim i As Integer
        Dim rtrn As StringBuilder

        Dim bInput() As Byte = Convert.FromBase64String(src)
        ' The buffer is one byte longer than the ciphertext and the decrypted text is shorter, so
        ' its tail stays zero.
        ReDim b(bInput.Length)

        rea = New RijndaelManaged()
        s = New MemoryStream(bInput)
        cs = New CryptoStream(s, _
          rea.CreateDecryptor(keyb, ivb), _
          CryptoStreamMode.Read)

        Try
            cs.Read(b, 0, b.Length)
        Finally
            s.Close()
            cs.Close()
        End Try

        rtrn = New StringBuilder()

        rtrn.Append(Encoding.UTF8.GetString(b))

        Dim c As Char()
        c = rtrn.ToString().ToCharArray()

        ' Trims trailing NUL characters. With 5 real bytes in a 17-byte buffer, the loop stops at
        ' i = 4 and 5 characters are kept. An all-NUL buffer leaves i = -1 and yields an empty
        ' string.
        For i = c.Length - 1 To 0 Step -1
            If c(i) <> ControlChars.NullChar Then
                Exit For
            End If
        Next

        DecryptString = rtrn.ToString().Substring(0, i + 1)
    End Function

#End Region

#End Region

End Class
