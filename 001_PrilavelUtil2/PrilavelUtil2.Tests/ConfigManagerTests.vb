Imports System.IO
Imports System.Xml
Imports PrilavelUtil2

Public Class ConfigManagerTests
    Implements IDisposable
    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test gets its own temp file holding one
    ''' key, and Dispose removes it.
    ''' </summary>
    Private ReadOnly _file As String = Path.GetTempFileName()

    Public Sub New()
        File.WriteAllText(_file, "<configuration><appSettings><add key=""utente"" value=""mario"" /></appSettings></configuration>")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(_file)
    End Sub

    <Fact>
    Public Sub UpdateNode_ChangesAnExistingKey_ReadBackFromTheFile()
        Dim config As New ConfigManager(_file)
        config.UpdateNode("utente", "luigi", False)
        ' A second ConfigManager on the same path proves the change reached the file and was not
        ' only kept in memory.
        Assert.Equal("luigi", New ConfigManager(_file).GetNode("utente"))
    End Sub

    <Fact>
    Public Sub UpdateNode_AddsAMissingKeyOnlyWhenAskedTo()
        Dim config As New ConfigManager(_file)
        ' Without the add flag a missing key raises XmlException; with it, the key is appended and
        ' the existing key is left intact.
        Assert.Throws(Of XmlException)(Sub() config.UpdateNode("password", "x", False))
        config.UpdateNode("password", "segreta", True)
        Assert.Equal("segreta", config.GetNode("password"))
        Assert.Equal("mario", config.GetNode("utente"))
    End Sub

    <Fact>
    Public Sub GetNode_MissingKey_ThrowsOrStoresTheDefault()
        Dim config As New ConfigManager(_file)
        ' A missing key with a default returns that default and stores it, so the later call with
        ' a different default gets the stored value back.
        Assert.Throws(Of XmlException)(Function() config.GetNode("lingua"))
        Assert.Equal("it", config.GetNode("lingua", "it"))
        Assert.Equal("it", config.GetNode("lingua", "en"))
    End Sub

    <Fact>
    Public Sub GetNode_AddsTheAppSettingsSectionWhenMissing()
        File.WriteAllText(_file, "<configuration></configuration>")
        Assert.Equal("1", New ConfigManager(_file).GetNode("n", "1"))
        Assert.Contains("<appSettings>", File.ReadAllText(_file))
    End Sub
End Class
