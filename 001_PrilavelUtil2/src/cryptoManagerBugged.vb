Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Public Class CryptoManagerBugged

#Region " Proprietà private "
    ' Proprietà privata che identifica
    ' l'implementazione dell'algoritmo
    ' utilizzato per criptare/decriptare
    Private __CryptoService As SymmetricAlgorithm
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
    ''' viene utilizzato il RC2</remarks>
    Public Sub New(ByVal privateKey As String)

        ' Dichiaro e inizializzo l'algoritmo utilizzato.
        Me.__CryptoService = New RC2CryptoServiceProvider()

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
            Encoding.ASCII.GetBytes(Source)

        ' Creo un buffer che accoglierà il contenuto
        ' della stringa passata dopo il processo di critpaggio.
        Dim output As New MemoryStream()

        ' Critto la stringa.
        Dim encryptor As ICryptoTransform = _
            Me.__CryptoService.CreateEncryptor()
        Dim cs As New CryptoStream(output, encryptor, CryptoStreamMode.Write)
        cs.Write(bInput, 0, bInput.Length)
        cs.FlushFinalBlock()

        ' A questo punto il contenuto del buffer di output
        ' viene scritto come array di bytes
        Dim res() As Byte = output.GetBuffer()

        ' Determino il primo carattere nullo.
        Dim intPos As Integer
        For intPos = 0 To res.Length - 1
            If res(intPos) = 0 Then
                Exit For
            End If
        Next

        ' Restituisco la stringa 
        ' criptata in BASE64
        Return System.Convert.ToBase64String(res, 0, intPos)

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

        ' Creo un buffer che accoglierà il contenuto decriptato
        ' della stringa passata
        Dim output As New MemoryStream(bInput, 0, bInput.Length)

        ' Decritto la stringa
        Dim encryptor As ICryptoTransform = _
            Me.__CryptoService.CreateDecryptor()

        Dim cs As New CryptoStream(output, _
                       encryptor, _
                       CryptoStreamMode.Read)

        ' Leggo poi il risultato tramite uno stream reader
        Dim sr As New StreamReader(cs)
        Return sr.ReadToEnd()

    End Function
#End Region

#End Region

#Region " Metodi Privati di inizializzazione "
    ''' <summary>
    ''' Data una stringa genera la chiave segreta
    ''' e il vettore di inizializzazione dell'algoritmo.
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
        '           System.Text.Encoding.ASCII.GetString(bInput)

        ' Per la chiave devro partire da un sub encoding
        ' binario della input stringa

        ' Convert the string to a byte array
        Dim bKey() As Byte = Encoding.ASCII.GetBytes(theKey)


        ' Calculate SHA-1-Hash    ----- (2)
        ' 
        Dim sha1 As New SHA1CryptoServiceProvider
        Dim bHash() As Byte = sha1.ComputeHash(bKey)


        ' Calculate the matching IV       ---- (3)
        '-- How long the vector should be ??????
        '--
        '-------------------------------------------

        ' Number of bits for an exact IV
        Dim vecLength As Integer = bHash.Length * 8

        ' Check for longest supported key
        ' Esempio DES tradizionale 56 bit
        ' RC2 supporta 128 bit
        ' AES supporta 128/256 bit
        ' TripleDES supporta 128/192 bit / Piccola considerazione.
        Do While Not Me.__CryptoService.ValidKeySize(vecLength)
            vecLength -= 8
        Loop
        vecLength \= 8
        ' Now finally build the key
        ' The key might be too short, but
        ' this only depends on LegalKeySizes() (---> see 4.)
        Dim bKy(vecLength - 1) As Byte
        Array.Copy(bHash, 0, bKy, 0, vecLength)
        Me.__CryptoService.Key = bKy
        ' Just a nice gesture. Faults in the byte
        ' array should occur while setting the IV
        ' and not when calculating the vector length.
        Dim vecLength2 As Integer = Me.__CryptoService.IV.Length

        Dim bVec(vecLength2 - 1) As Byte

        ' Actually one would be more careful here
        ' and hash again, for example, by using BLOCK
        ' constraints of the IV (RFC 2630). But that's
        ' too complicated right now.
        Array.Copy(bHash, bHash.Length - vecLength2, _
                   bVec, 0, vecLength2)

        ' To guarantee a certain randomness of the frame
        ' the replacement vector should be inverted
        ' if the Encryption is used in reciprocal applications.
        '
        ' This has consequences for Chiper Blocks BlockChiper.
        ' Assume IV consists of a 64 bit
        ' vector {0,1,2,3,4,5,6,7}
        ' and is XORed with a 64 bit
        ' key {8,9,10,11,12,13,14,15} so
        ' that the first byte is the result of IV[0] XOR key[0].
        ' For a sender this means
        ' IV = {0,1,2,3,4,5,6,7}
        ' IV_initial = WhatEverInvariantSuitableVector()
        ' 0 ^ 8 = 8 = SENT
        ' 1 ^ 9 = 8 = SENT
        ' 2 ^ 10 = 8 = SENT
        ' 3 ^ 11 = 8 = SENT
        ' 4 ^ 12 = 8 = SENT
        ' 5 ^ 13 = 8 = SENT
        ' 6 ^ 14 = 8 = SENT
        ' 7 ^ 15 = 8 = SENT
        ' whereas for a receiver
        ' 0 ^ 8= 8 = RECIEVED
        ' 1 ^ 9= 8 = RECIEVED
        ' 2 ^ 10= 8 = RECIEVED
        ' 3 ^ 11= 8 = RECIEVED
        ' 4 ^ 12= 8 = RECIEVED
        ' 5 ^ 13= 8 = RECIEVED
        ' 6 ^ 14= 8 = RECIEVED
        ' 7 ^ 15= 8 = RECIEVED<----- Mistake
        ' In order to make it easier for the receiver, the
        ' vector can be sent inverted.
        ' 0 ^ 8 = 8 = SENT
        ' 7 ^ 15 = 8 = SENT
        ' 6 ^ 14 = 8 = SENT
        ' 5 ^ 13 = 8 = SENT
        ' 4 ^ 12 = 8 = SENT
        ' 3 ^ 11 = 8 = SENT
        ' 2 ^ 10 = 8 = SENT
        ' 1 ^ 9 = 8 = SENT
        ' Receiver then gets the original vector
        ' 0 ^ 8= 8 = RECIEVED
        ' 7 ^ 15= 8 = RECIEVED
        ' 6 ^ 14= 8 = RECIEVED
        ' 5 ^ 13= 8 = RECIEVED
        ' 4 ^ 12= 8 = RECIEVED
        ' 3 ^ 11= 8 = RECIEVED
        ' 2 ^ 10= 8 = RECIEVED
        ' 1 ^ 9= 8 = RECIEVED
        '
        ' For a matching thinking you can invert the frame,
        ' for instance with System.Array.Reverse(bVec)
        ' This is however, not a necessary constraint.
        Array.Reverse(bVec)

        Me.__CryptoService.IV = bVec


    End Sub

#End Region

End Class
