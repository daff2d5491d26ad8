Option Strict On
Option Explicit On

Namespace DnnService

    ''' <summary>
    ''' List of strings as the service sends it: an ArrayOfString element holding one string
    ''' element per address.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfString", [Namespace]:="http://www.bridevik.com/", ItemName:="string")>  _
    Public Class ArrayOfString
        Inherits System.Collections.Generic.List(Of String)
    End Class

    ''' <summary>
    ''' The request and response messages of the wrapped operations of PrinevikServiceSoap: each
    ''' message carries one body element, named after the operation (or the operation followed by
    ''' Response), whose children are the parameters (or the result).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VersioneRequest

        ''' <summary>
        ''' Because the contract is not wrapped, WCF adds no element of its own around the body.
        ''' This single member, written as the Versione element in the service's namespace, is the
        ''' whole SOAP body, so changing its Name or Namespace changes what the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Versione", [Namespace]:="http://www.bridevik.com/", Order:=0)>  _
        Public Body As Prinevik.DnnService.VersioneRequestBody

        ''' <summary>
        ''' The empty constructor is the one the serializer uses when it builds a message from
        ''' incoming XML, before it assigns Body.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' The constructor used to send a call: the caller builds the body first and hands it in
        ''' here.
        ''' </summary>
        Public Sub New(ByVal Body As Prinevik.DnnService.VersioneRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Partial Public Class VersioneRequestBody

        ''' <summary>
        ''' With no data members, the Versione element goes out with no children, as the operation
        ''' takes no arguments.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class VersioneResponse

        ''' <summary>
        ''' Body is matched by element name and namespace, so a reply is read into Body only when
        ''' both agree with these attribute values.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="VersioneResponse", [Namespace]:="http://www.bridevik.com/", Order:=0)>  _
        Public Body As Prinevik.DnnService.VersioneResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As Prinevik.DnnService.VersioneResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Partial Public Class VersioneResponseBody

        ''' <summary>
        ''' With EmitDefaultValue false, no element is written when the value is Nothing. On
        ''' reading, a missing element leaves the field Nothing, so a caller has to allow for a
        ''' Nothing version. Order 0 puts it first in the body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public VersioneResult As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Builds a reply body with the result already set.
        ''' </summary>
        Public Sub New(ByVal VersioneResult As String)
            MyBase.New
            Me.VersioneResult = VersioneResult
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class LoginRequest

        ''' <summary>
        ''' Written as the Login element; with the contract unwrapped, it is the entire body of the
        ''' request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Login", [Namespace]:="http://www.bridevik.com/", Order:=0)>  _
        Public Body As Prinevik.DnnService.LoginRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As Prinevik.DnnService.LoginRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Partial Public Class LoginRequestBody

        ''' <summary>
        ''' The attribute gives no Name, so the element takes the field's name and renaming the
        ''' field renames the element on the wire. Order 0 and 1 put userName before password.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public userName As String

        ''' <summary>
        ''' With EmitDefaultValue false, a Nothing password is left out of the message altogether,
        ''' while an empty string is still sent as an element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public password As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Parameters come in the same order as the elements: user name, then password.
        ''' </summary>
        Public Sub New(ByVal userName As String, ByVal password As String)
            MyBase.New
            Me.userName = userName
            Me.password = password
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class LoginResponse

        ''' <summary>
        ''' Read from the LoginResponse element of the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="LoginResponse", [Namespace]:="http://www.bridevik.com/", Order:=0)>  _
        Public Body As Prinevik.DnnService.LoginResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As Prinevik.DnnService.LoginResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Partial Public Class LoginResponseBody

        ''' <summary>
        ''' Unlike TestLogin, whose result is a plain string, Login answers with a MessageInfo
        ''' object; a missing LoginResult element leaves it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public LoginResult As Prinevik.DnnService.MessageInfo

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal LoginResult As Prinevik.DnnService.MessageInfo)
            MyBase.New
            Me.LoginResult = LoginResult
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class TestLoginRequest

        ''' <summary>
        ''' Written as the TestLogin element, the whole request body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="TestLogin", [Namespace]:="http://www.bridevik.com/", Order:=0)>  _
        Public Body As Prinevik.DnnService.TestLoginRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As Prinevik.DnnService.TestLoginRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Partial Public Class TestLoginRequestBody

        ''' <summary>
        ''' The element names here are user and pwd, not Login's userName and password, because each
        ''' comes from its own field name; each operation keeps its own names.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public user As String

        ''' <summary>
        ''' Sent after user because of Order 1; a Nothing value is omitted rather than sent empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public pwd As String

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Fills both credentials in element order.
        ''' </summary>
        Public Sub New(ByVal user As String, ByVal pwd As String)
            MyBase.New
            Me.user = user
            Me.pwd = pwd
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class TestLoginResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="TestLoginResponse", [Namespace]:="http://www.bridevik.com/", Order:=0)>  _
        Public Body As Prinevik.DnnService.TestLoginResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As Prinevik.DnnService.TestLoginResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Partial Public Class TestLoginResponseBody

        ''' <summary>
        ''' The test-login outcome is a single string; a missing element leaves it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public TestLoginResult As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal TestLoginResult As String)
            MyBase.New
            Me.TestLoginResult = TestLoginResult
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class AddEmailMessageRequest

        ''' <summary>
        ''' The AddEmailMessage element, the sole content of the request body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="AddEmailMessage", [Namespace]:="http://www.bridevik.com/", Order:=0)>  _
        Public Body As Prinevik.DnnService.AddEmailMessageRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As Prinevik.DnnService.AddEmailMessageRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Partial Public Class AddEmailMessageRequestBody

        ''' <summary>
        ''' The whole mail travels as one EmailMessageDto under the messaggio element; a Nothing
        ''' message is omitted, leaving AddEmailMessage empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public messaggio As Prinevik.DnnService.EmailMessageDto

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal messaggio As Prinevik.DnnService.EmailMessageDto)
            MyBase.New
            Me.messaggio = messaggio
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class AddEmailMessageResponse

        ''' <summary>
        ''' Read from the AddEmailMessageResponse element of the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="AddEmailMessageResponse", [Namespace]:="http://www.bridevik.com/", Order:=0)>  _
        Public Body As Prinevik.DnnService.AddEmailMessageResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As Prinevik.DnnService.AddEmailMessageResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Partial Public Class AddEmailMessageResponseBody

        ''' <summary>
        ''' The outcome comes back as an EsitoDto, left Nothing when the reply has no such element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AddEmailMessageResult As Prinevik.DnnService.EsitoDto

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Builds a reply body carrying the outcome.
        ''' </summary>
        Public Sub New(ByVal AddEmailMessageResult As Prinevik.DnnService.EsitoDto)
            MyBase.New
            Me.AddEmailMessageResult = AddEmailMessageResult
        End Sub
    End Class
End Namespace
