#Region " Usings "
Imports System.Xml
Imports System.Configuration
#End Region

''' <summary>
''' Reads and writes "add" entries in the appSettings section of an XML config file. Every public
''' call reloads the file from disk and saves each change straight back, so nothing is cached
''' between calls.
''' </summary>
Public NotInheritable Class ConfigManager

#Region " Constants "
    Private Const XPATH_KEY_ADD_KEY As String = "//add[@key='{0}']"
    Private Const APPSETTINGS_NODE As String = "configuration"
    Private Const APPSETTINGS_KEY As String = "appSettings"
    Private Const APPSETTINGS_ELEMENT As String = "configuration//appSettings"
    Private Const NEWELEMENT As String = "add"
#End Region

    Private _configFile As String

#Region " Constructors "
    ''' <summary>
    ''' Uses the configuration file of the current application domain, so changes go to the running
    ''' program's own config file.
    ''' </summary>
    Public Sub New()

        ' live config file
        _configFile = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile

    End Sub

    Public Sub New(ByVal ConfigFile As String)

        _configFile = ConfigFile

    End Sub
#End Region

#Region " Property Get/Let "
#Region " Property Get/Let: Instance "
    Public ReadOnly Property Versione() As String
        Get
            Versione = "1.0.1.0"
        End Get
    End Property
#End Region
#End Region

#Region " Property Get "
#Region " Property Get: Generic "
    ''' <summary>
    ''' Throws XmlException when no entry has the key. The value is read as the entry's second
    ''' attribute, which matches the key-then-value order AddNode writes.
    ''' </summary>
    Public Function GetNode(ByVal Key As String) As String

        Dim xmlNode As XmlNode = GetNodeByKey(Key)
        If xmlNode Is Nothing Then
            Throw New XmlException("Il nodo " & Key & " non esiste.")
        End If

        Return xmlNode.Attributes.Item(1).Value

    End Function

    ''' <summary>
    ''' Returns the stored value, or stores Valore as a new entry and returns it: a first call with
    ''' key A and default 5 writes A=5, and later calls return 5 whatever default is passed.
    ''' </summary>
    Public Function GetNode(ByVal Key As String, ByVal Valore As String) As String

        Dim xmlNode As XmlNode = GetNodeByKey(Key)

        If xmlNode Is Nothing Then
            ' GetNodeByKey has already created a missing appSettings section, so AddNode finds it.
            Me.AddNode(Key, Valore)
            GetNode = Valore
        Else
            GetNode = xmlNode.Attributes.Item(1).Value
        End If


    End Function
#End Region

#Region " Property Get: Private "

    Private Function GetNodeByKey(ByVal Key As String) As XmlNode

        Dim doc As New XmlDocument

        doc.Load(_configFile)

        Dim appSettings As XmlNode = doc.SelectSingleNode(APPSETTINGS_ELEMENT)
        ' AddSection writes the missing section to the file. The file is then reloaded so this
        ' document sees the new empty section, and the lookup returns Nothing.
        If appSettings Is Nothing Then
            AddSection(APPSETTINGS_KEY)
            doc.Load(_configFile)
            appSettings = doc.SelectSingleNode(APPSETTINGS_ELEMENT)
        End If

        Dim xmlNode As XmlNode = appSettings.SelectSingleNode(String.Format(XPATH_KEY_ADD_KEY, Key))
        Return xmlNode

    End Function

#End Region
#End Region

#Region " Property Let "
#Region " Property Let: Generic "
    Public Sub UpdateNode(ByVal Key As String, ByVal Value As String, ByVal Create As Boolean)

        ' GetNodeByKey adds a missing appSettings section; the node is saved with its own document.
        Dim xmlNode As XmlNode = GetNodeByKey(Key)

        If xmlNode Is Nothing Then
            If Create = True Then
                AddNode(Key, Value)
            Else
                Throw New XmlException("Inserimento del nodo non riuscito")
            End If
        Else
            ' Changes the value in memory, then saves the whole loaded document over the file.
            xmlNode.Attributes.Item(1).Value = Value
            xmlNode.OwnerDocument.Save(_configFile)
        End If

    End Sub

#End Region

#Region " Property Let: Private "
    ''' <summary>
    ''' Appends an add element with key then value attributes under appSettings and saves. It does
    ''' not check for an existing entry with the same key, so callers look it up first.
    ''' </summary>
    Private Sub AddNode(ByVal Key As String, ByVal Value As String)

        Dim doc As New XmlDocument
        Dim attr As XmlAttribute
        Dim xmlElement As XmlElement

        doc.Load(_configFile)

        ' attappino qui per definire subito dove lavoro.
        Dim appSettings As XmlNode = doc.SelectSingleNode(APPSETTINGS_ELEMENT)

        xmlElement = doc.CreateElement(NEWELEMENT)

        attr = doc.CreateAttribute("key")
        attr.Value = Key
        xmlElement.Attributes.Append(attr)
        attr = doc.CreateAttribute("value")
        attr.Value = Value
        xmlElement.Attributes.Append(attr)

        appSettings.AppendChild(xmlElement)
        doc.Save(_configFile)
    End Sub

    Private Sub AddSection(ByVal Value As String)

        Dim doc As New XmlDocument
        doc.Load(_configFile)

        ' Expects the root element to be named configuration and appends an empty appSettings
        ' element to it.
        Dim root As XmlNode = doc.SelectSingleNode(APPSETTINGS_NODE)
        Dim xmlElement As XmlElement

        xmlElement = doc.CreateElement(APPSETTINGS_KEY)

        root.AppendChild(xmlElement)
        doc.Save(_configFile)
    End Sub


#End Region

#End Region

End Class
