' Defines two data-contract types used by the service and a SOAP client for four remote
' operations: Versione, Login, TestLogin and AddEmailMessage. Each operation has a raw form and a
' convenience form. The raw form passes a wrapper request with a Body straight to the WCF channel.
' The convenience form builds that wrapper from plain arguments and calls the raw form through the
' PrinevikServiceSoap interface; when synchronous, it returns the single result field of the
' response Body. AllegatoDto and EsitoDto keep values in private fields and raise PropertyChanged
' only when a setter receives a different reference, or for Success a different value.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace DnnService
''' <summary>
''' Data contract for one item with a name, raw bytes and a MIME type. All three members are
''' optional on the wire: EmitDefaultValue false leaves a Nothing value out of the message instead
''' of writing it as nil. The Order values fix the element sequence as Nome, Content, MimeType.
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="AllegatoDto", [Namespace]:="http://service.example/")>  _
Public Class AllegatoDto
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds incoming elements that match no member of this contract, so a message read and written
    ''' back keeps them. NonSerialized makes formatter-based serialization drop it; only the
    ''' data-contract serializer uses it, through ExtensionData.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets formatter-based deserialization accept a stream that lacks this field,
    ''' leaving it Nothing; ContentField and MimeTypeField behave the same way.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NomeField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ContentField() As Byte
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MimeTypeField As String
    
    ''' <summary>
    ''' Hidden from property grids; setting it raises no PropertyChanged, unlike the data members.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nome has no Order, so it is placed before the ordered members. The setter compares
    ''' references, not text: assigning the same string instance does nothing, while an equal but
    ''' distinct string still raises PropertyChanged.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
    Public Property Nome() As String
        Get
            Return Me.NomeField
        End Get
        Set
            If (Object.ReferenceEquals(Me.NomeField, value) <> true) Then
                Me.NomeField = value
                Me.RaisePropertyChanged("Nome")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property Content() As Byte()
        Get
            Return Me.ContentField
        End Get
        Set
            ' Reference comparison means that changing bytes inside the current array never raises
            ' PropertyChanged; only assigning a different array, or Nothing, does.
            If (Object.ReferenceEquals(Me.ContentField, value) <> true) Then
                Me.ContentField = value
                Me.RaisePropertyChanged("Content")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public Property MimeType() As String
        Get
            Return Me.MimeTypeField
        End Get
        Set
            If (Object.ReferenceEquals(Me.MimeTypeField, value) <> true) Then
                Me.MimeTypeField = value
                Me.RaisePropertyChanged("MimeType")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so setters can call this freely.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Data contract for an operation outcome: a Success flag plus an optional Error text.
''' AddEmailMessage returns it.
''' </summary>
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="EsitoDto", [Namespace]:="http://service.example/")>  _
Public Class EsitoDto
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' Unlike ErrorField, this field is not marked OptionalField, so formatter-based
    ''' deserialization expects it to be present.
    ''' </summary>
    Private SuccessField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ErrorField As String
    
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsRequired makes the data-contract serializer reject an incoming message that lacks Success,
    ''' and the value is written even when False. The setter compares by value, so assigning the
    ''' same Boolean again raises no event.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
    Public Property Success() As Boolean
        Get
            Return Me.SuccessField
        End Get
        Set
            If (Me.SuccessField.Equals(value) <> true) Then
                Me.SuccessField = value
                Me.RaisePropertyChanged("Success")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The brackets are needed because Error is a Visual Basic keyword; the event still reports the
    ''' plain name "Error". When the value is Nothing, the element is left out of the message.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public Property [Error]() As String
        Get
            Return Me.ErrorField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ErrorField, value) <> true) Then
                Me.ErrorField = value
                Me.RaisePropertyChanged("Error")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace

Namespace DnnService
''' <summary>
''' WCF client proxy. ClientBase supplies the channel, the endpoint and the lifetime (Open, Close,
''' Abort), and each operation here forwards to that channel. EditorBrowsable Advanced hides the raw
''' forms from IntelliSense, which steers callers to the argument-based overloads.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Public Class PrinevikServiceSoapClient
    Inherits System.ServiceModel.ClientBase(Of Prinevik.DnnService.PrinevikServiceSoap)
    Implements Prinevik.DnnService.PrinevikServiceSoap
    
    ''' <summary>
    ''' Uses the endpoint configured for this contract. The other constructors pick an endpoint by
    ''' name, override its address, or skip configuration entirely.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Builds the client wholly in code from the given binding and address, with no configuration
    ''' lookup.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function Versione(ByVal request As Prinevik.DnnService.VersioneRequest) As Prinevik.DnnService.VersioneResponse Implements Prinevik.DnnService.PrinevikServiceSoap.Versione
        ' ClientBase creates the channel on first use. Faults, timeouts and communication errors
        ' raised by the call reach the caller unchanged, because nothing here catches them.
        Return MyBase.Channel.Versione(request)
    End Function
    
    Public Function Versione() As String
        ' Versione takes no arguments, so the request carries only a new, empty Body.
        Dim inValue As Prinevik.DnnService.VersioneRequest = New Prinevik.DnnService.VersioneRequest()
        inValue.Body = New Prinevik.DnnService.VersioneRequestBody()
        ' The cast selects the interface implementation, which is the raw form above, instead of
        ' this parameterless overload. The string result is then read from the response Body.
        Dim retVal As Prinevik.DnnService.VersioneResponse = CType(Me,Prinevik.DnnService.PrinevikServiceSoap).Versione(inValue)
        Return retVal.Body.VersioneResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function VersioneAsync(ByVal request As Prinevik.DnnService.VersioneRequest) As System.Threading.Tasks.Task(Of Prinevik.DnnService.VersioneResponse) Implements Prinevik.DnnService.PrinevikServiceSoap.VersioneAsync
        Return MyBase.Channel.VersioneAsync(request)
    End Function
    
    ''' <summary>
    ''' Unlike the synchronous overload, this returns the whole response wrapper, so callers read
    ''' Body.VersioneResult after awaiting the task.
    ''' </summary>
    Public Function VersioneAsync() As System.Threading.Tasks.Task(Of Prinevik.DnnService.VersioneResponse)
        Dim inValue As Prinevik.DnnService.VersioneRequest = New Prinevik.DnnService.VersioneRequest()
        inValue.Body = New Prinevik.DnnService.VersioneRequestBody()
        Return CType(Me,Prinevik.DnnService.PrinevikServiceSoap).VersioneAsync(inValue)
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function Login(ByVal request As Prinevik.DnnService.LoginRequest) As Prinevik.DnnService.LoginResponse Implements Prinevik.DnnService.PrinevikServiceSoap.Login
        Return MyBase.Channel.Login(request)
    End Function
    
    ''' <summary>
    ''' Sends both strings exactly as given, with no trimming or checks, and returns the MessageInfo
    ''' from the response Body. That is Prinevik.DnnService.MessageInfo, a different type from the
    ''' one declared in PrinevikService.
    ''' </summary>
    Public Function Login(ByVal userName As String, ByVal password As String) As Prinevik.DnnService.MessageInfo
        Dim inValue As Prinevik.DnnService.LoginRequest = New Prinevik.DnnService.LoginRequest()
        inValue.Body = New Prinevik.DnnService.LoginRequestBody()
        inValue.Body.userName = userName
        inValue.Body.password = password
        Dim retVal As Prinevik.DnnService.LoginResponse = CType(Me,Prinevik.DnnService.PrinevikServiceSoap).Login(inValue)
        Return retVal.Body.LoginResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function LoginAsync(ByVal request As Prinevik.DnnService.LoginRequest) As System.Threading.Tasks.Task(Of Prinevik.DnnService.LoginResponse) Implements Prinevik.DnnService.PrinevikServiceSoap.LoginAsync
        Return MyBase.Channel.LoginAsync(request)
    End Function
    
    ''' <summary>
    ''' Returns a Task of LoginResponse, so the MessageInfo sits at Body.LoginResult once the task
    ''' completes.
    ''' </summary>
    Public Function LoginAsync(ByVal userName As String, ByVal password As String) As System.Threading.Tasks.Task(Of Prinevik.DnnService.LoginResponse)
        Dim inValue As Prinevik.DnnService.LoginRequest = New Prinevik.DnnService.LoginRequest()
        inValue.Body = New Prinevik.DnnService.LoginRequestBody()
        inValue.Body.userName = userName
        inValue.Body.password = password
        Return CType(Me,Prinevik.DnnService.PrinevikServiceSoap).LoginAsync(inValue)
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function TestLogin(ByVal request As Prinevik.DnnService.TestLoginRequest) As Prinevik.DnnService.TestLoginResponse Implements Prinevik.DnnService.PrinevikServiceSoap.TestLogin
        Return MyBase.Channel.TestLogin(request)
    End Function
    
    ''' <summary>
    ''' Follows the same pattern as Login but fills the fields user and pwd; the String result comes
    ''' from Body.TestLoginResult.
    ''' </summary>
    Public Function TestLogin(ByVal user As String, ByVal pwd As String) As String
        Dim inValue As Prinevik.DnnService.TestLoginRequest = New Prinevik.DnnService.TestLoginRequest()
        inValue.Body = New Prinevik.DnnService.TestLoginRequestBody()
        inValue.Body.user = user
        inValue.Body.pwd = pwd
        Dim retVal As Prinevik.DnnService.TestLoginResponse = CType(Me,Prinevik.DnnService.PrinevikServiceSoap).TestLogin(inValue)
        Return retVal.Body.TestLoginResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function TestLoginAsync(ByVal request As Prinevik.DnnService.TestLoginRequest) As System.Threading.Tasks.Task(Of Prinevik.DnnService.TestLoginResponse) Implements Prinevik.DnnService.PrinevikServiceSoap.TestLoginAsync
        Return MyBase.Channel.TestLoginAsync(request)
    End Function
    
    ''' <summary>
    ''' The task yields the wrapper, and the String is at Body.TestLoginResult.
    ''' </summary>
    Public Function TestLoginAsync(ByVal user As String, ByVal pwd As String) As System.Threading.Tasks.Task(Of Prinevik.DnnService.TestLoginResponse)
        Dim inValue As Prinevik.DnnService.TestLoginRequest = New Prinevik.DnnService.TestLoginRequest()
        inValue.Body = New Prinevik.DnnService.TestLoginRequestBody()
        inValue.Body.user = user
        inValue.Body.pwd = pwd
        Return CType(Me,Prinevik.DnnService.PrinevikServiceSoap).TestLoginAsync(inValue)
    End Function
    
    ''' <summary>
    ''' Implements AddEmailMessage under a different name. Code holding the client reaches the raw
    ''' form only by this name or through a PrinevikServiceSoap reference.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function DnnService_PrinevikServiceSoap_AddEmailMessage(ByVal request As Prinevik.DnnService.AddEmailMessageRequest) As Prinevik.DnnService.AddEmailMessageResponse Implements Prinevik.DnnService.PrinevikServiceSoap.AddEmailMessage
        Return MyBase.Channel.AddEmailMessage(request)
    End Function
    
    ''' <summary>
    ''' Puts the given EmailMessageDto into the request Body and calls the renamed raw
    ''' implementation through the interface cast. Calling AddEmailMessage on the class directly
    ''' resolves to this overload instead. The EsitoDto is returned from the response Body as
    ''' received.
    ''' </summary>
    Public Function AddEmailMessage(ByVal messaggio As Prinevik.DnnService.EmailMessageDto) As Prinevik.DnnService.EsitoDto
        Dim inValue As Prinevik.DnnService.AddEmailMessageRequest = New Prinevik.DnnService.AddEmailMessageRequest()
        inValue.Body = New Prinevik.DnnService.AddEmailMessageRequestBody()
        inValue.Body.messaggio = messaggio
        Dim retVal As Prinevik.DnnService.AddEmailMessageResponse = CType(Me,Prinevik.DnnService.PrinevikServiceSoap).AddEmailMessage(inValue)
        Return retVal.Body.AddEmailMessageResult
    End Function
    
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Function DnnService_PrinevikServiceSoap_AddEmailMessageAsync(ByVal request As Prinevik.DnnService.AddEmailMessageRequest) As System.Threading.Tasks.Task(Of Prinevik.DnnService.AddEmailMessageResponse) Implements Prinevik.DnnService.PrinevikServiceSoap.AddEmailMessageAsync
        Return MyBase.Channel.AddEmailMessageAsync(request)
    End Function
    
    ''' <summary>
    ''' Like the other Async overloads, this hands back the wrapper, so the caller reads
    ''' Body.AddEmailMessageResult.
    ''' </summary>
    Public Function AddEmailMessageAsync(ByVal messaggio As Prinevik.DnnService.EmailMessageDto) As System.Threading.Tasks.Task(Of Prinevik.DnnService.AddEmailMessageResponse)
        Dim inValue As Prinevik.DnnService.AddEmailMessageRequest = New Prinevik.DnnService.AddEmailMessageRequest()
        inValue.Body = New Prinevik.DnnService.AddEmailMessageRequestBody()
        inValue.Body.messaggio = messaggio
        Return CType(Me,Prinevik.DnnService.PrinevikServiceSoap).AddEmailMessageAsync(inValue)
    End Function
End Class
End Namespace
