Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Public Class CryptoManagerBugged

#Region " Proprietà private "
    ' Proprietà privata che identifica
    ' l'implementazione dell'algoritmo
    ' utilizzato per criptare/decriptare
    Private __CryptoService As SymmetricAlgorithm
    ' La password e il sale casuale da cui è ricavata la chiave:
    ' il sale viene scritto in testa a ogni stringa criptata
    Private __Password() As Byte
    Private __Salt(15) As Byte
    Private Const ITERAZIONI As Integer = 100000
#End Region

#Region " Costruttore della classe "
    ''' <summary>
    ''' Costruttore della classe CryptoManager.
    ''' A questo costruttore va passata la stringa da usare
    ''' nella generazione della chiave privata di sicurezza
    ''' </summary>
    ''' <param name="privateKey">Stringa considerata come 
    ''' chiave privata da utilizzare.</param>
    ''' <remarks>In questo esempio come algoritmo di sicurezza
    ''' viene utilizzato l'AES</remarks>
    Public Sub New(ByVal privateKey As String)

        ' Dichiaro e inizializzo l'algoritmo utilizzato.
        Me.__CryptoService = Aes.Create()

        ' Genero la chiave a partire da quella passata conme parametro
        Me.SetPrivateKey(privateKey)

    End Sub
#End Region

#Region " Metodi Pubblici "

#Region " Metodo Encrypt "
    ''' <summary>
    ''' Data una stringa, la critpa utilizzando l'algoritmo specificato, restituendola
    ''' in una stringa criptata in Base64 e quindi sicura da passare via HTTP.
    ''' </summary>
    ''' <param name="Source">Stringa da criptare</param>
    ''' <returns>Stringa criptata in Base64</returns>
    ''' <remarks>Questo metodo può essere utilizzato per criptare una stringa da 
    ''' passare attraverso canali non sicuri come ad esempio le QueryString.</remarks>
    Public Function Encrypt(ByVal Source As String) As String

        ' Se la stringa passata è vuota, 
        ' emetto un'eccezzione.
        If Source Is Nothing OrElse Source.Length = 0 Then
            Throw New System.ArgumentNullException( _
                "Source", _
                "non è possibile criptare una stringa vuota!")
        End If

        ' Converto la stringa passata 
        ' in un array di bytes
        Dim bInput() As Byte = _
            Encoding.UTF8.GetBytes(Source)

        ' Ogni stringa ha il proprio vettore di inizializzazione casuale
        Me.__CryptoService.GenerateIV()

        ' Creo un buffer che accoglierà il sale, il vettore e il contenuto
        ' della stringa passata dopo il processo di critpaggio.
        Using output As New MemoryStream()
            output.Write(Me.__Salt, 0, Me.__Salt.Length)
            output.Write(Me.__CryptoService.IV, 0, Me.__CryptoService.IV.Length)

            ' Critto la stringa.
            Using encryptor As ICryptoTransform = Me.__CryptoService.CreateEncryptor(), _
                  cs As New CryptoStream(output, encryptor, CryptoStreamMode.Write)
                cs.Write(bInput, 0, bInput.Length)
                cs.FlushFinalBlock()

                ' Restituisco il contenuto del buffer di output
                ' criptato in BASE64
                Return System.Convert.ToBase64String(output.ToArray())
            End Using
        End Using

    End Function
#End Region

#Region " Metodo di Decrypt "
    ''' <summary>
    ''' Decripta una stringa che è stata precedentemente criptata 
    ''' col metodo Encrypt.
    ''' </summary>
    ''' <param name="EncSource">Stringa criptata</param>
    ''' <returns>Stringa in chiaro</returns>
    ''' <remarks>Questo metodo può essere utilizzato per decriptare una stringa criptata
    ''' attraverso il metodo omonimo della stessa classe.</remarks>
    Public Function Decrypt(ByVal EncSource As String) As String

        ' Se la stringa passata è vuota, 
        ' emetto un'eccezzione.
        If EncSource Is Nothing OrElse EncSource.Length = 0 Then
            Throw New System.ArgumentNullException( _
                "EncSource", _
                "non è possibile decriptare una stringa vuota!")
        End If

        ' Converto la stringa criptata da base64
        ' in un array di bytes
        Dim bInput() As Byte = _
            System.Convert.FromBase64String(EncSource)

        ' In testa ci sono il sale e il vettore di inizializzazione:
        ' un sale diverso dal mio vuole la chiave ricavata da quel sale
        Dim salt(Me.__Salt.Length - 1) As Byte
        Dim iv(Me.__CryptoService.BlockSize \ 8 - 1) As Byte
        Array.Copy(bInput, 0, salt, 0, salt.Length)
        Array.Copy(bInput, salt.Length, iv, 0, iv.Length)
        Dim key() As Byte = If(salt.SequenceEqual(Me.__Salt), Me.__CryptoService.Key, Me.DeriveKey(salt))
        Dim start As Integer = salt.Length + iv.Length

        ' Creo un buffer che accoglierà il contenuto decriptato
        ' della stringa passata
        Using output As New MemoryStream(bInput, start, bInput.Length - start), _
              decryptor As ICryptoTransform = Me.__CryptoService.CreateDecryptor(key, iv), _
              cs As New CryptoStream(output, decryptor, CryptoStreamMode.Read), _
              sr As New StreamReader(cs)
            ' Leggo poi il risultato tramite uno stream reader
            Return sr.ReadToEnd()
        End Using

    End Function
#End Region

#End Region

#Region " Metodi Privati di inizializzazione "
    ''' <summary>
    ''' Data una stringa genera la chiave segreta
    ''' con un sale casuale.
    ''' </summary>
    ''' <param name="theKey">Stringa considerata come 
    ''' chiave privata da utilizzare.</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub SetPrivateKey(ByVal theKey As String)

        ' Se la stringa passata è vuota, 
        ' emetto un'eccezzione.
        If theKey Is Nothing OrElse theKey.Length = 0 Then
            Throw New System.ArgumentNullException( _
                "chiave", _
                "non è possibile implementare una chiave vuota!")
        End If

        ' Le chiavi possono essere generate automaticamente utilizzando
        ' MictosoftHashProvider diversi a seconda delle versioni dotNet
        ' e dei Framework, tra quelle generabili ci sono SHA1CryptoServiceProvider
        ' MD5CryptoServiceProvider HMACSHA1 MACTripleDES ...

        'Nota: il contrario di questo algoritmo
        'è :
        '           System.Text.Encoding.UTF8.GetString(bInput)

        ' Per la chiave devro partire da un sub encoding
        ' binario della input stringa

        ' Convert the string to a byte array
        Me.__Password = Encoding.UTF8.GetBytes(theKey)

        ' A random salt, then the key derived from it
        Using rng As RandomNumberGenerator = RandomNumberGenerator.Create()
            rng.GetBytes(Me.__Salt)
        End Using
        Me.__CryptoService.Key = Me.DeriveKey(Me.__Salt)

    End Sub

    ''' <summary>
    ''' La chiave ricavata dalla password e dal sale con PBKDF2 (HMAC-SHA256).
    ''' </summary>
    Private Function DeriveKey(ByVal salt() As Byte) As Byte()
        Using kdf As New Rfc2898DeriveBytes(Me.__Password, salt, ITERAZIONI, HashAlgorithmName.SHA256)
            Return kdf.GetBytes(Me.__CryptoService.KeySize \ 8)
        End Using
    End Function

#End Region

End Class
