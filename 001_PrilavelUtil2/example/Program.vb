Imports PrilavelUtil2

' Calls the library as a caller would: an age from the birth date on the command line (yyyy-MM-dd),
' a round trip through CryptoManager and a setting written to and read back from this program's
' own .config file.
Module Program
    Sub Main(args As String())
        Dim nascita As Date = If(args.Length > 0, Date.Parse(args(0), Globalization.CultureInfo.InvariantCulture), #3/10/1980#)
        Console.WriteLine("Età: " & Age.GetAge(nascita).ToString())
        Console.WriteLine(Age.etaAccess(nascita))

        Dim testo = If(args.Length > 1, args(1), "Prinevik")
        Dim cifrato = CryptoManager.EncryptString(testo)
        Console.WriteLine("Cifrato: " & cifrato)
        Console.WriteLine("Decifrato: " & CryptoManager.DecryptString(cifrato))

        Dim config As New ConfigManager()
        config.UpdateNode("utente", Environment.UserName, True)
        Console.WriteLine("Impostazione utente: " & config.GetNode("utente"))
    End Sub
End Module
