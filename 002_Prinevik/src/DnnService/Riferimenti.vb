' Declares two client-side WCF SOAP service contracts that a WCF client built on them uses to call
' remote operations. Each method is tied to a server operation by its Action string, and every
' operation is declared twice: once synchronously and once as a Task-returning Async method with
' the same action. The DnnService contract sends wrapper request objects and gets wrapper response
' objects back for four operations. The PrinevikService contract passes plain parameters through
' XmlSerializer and gets back strings, DataTables or single result objects. Both interfaces share
' the simple name PrinevikServiceSoap, so only their .NET namespaces and ConfigurationName strings
' tell them apart. Some action strings appear in both contracts, so those methods reach the same
' server operation from either side.
Option Strict On
Option Explicit On


Namespace DnnService
    
    ''' <summary>
    ''' ConfigurationName is set explicitly, so the client endpoint in configuration is matched by
    ''' this string and not by the .NET type name. Moving or renaming the interface leaves
    ''' configuration working, but editing this string requires the same change in the endpoint's
    ''' contract entry. The service namespace qualifies the SOAP body elements and has to agree with
    ''' the server's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(namespace:="http://www.bridevik.com/", ConfigurationName:="DnnService.PrinevikServiceSoap")>  _
    Public Interface PrinevikServiceSoap
        
        ''' <summary>
        ''' This action is also used by Versione in PrinevikService.PrinevikServiceSoap, so both contracts
        ''' reach the same server operation and the action strings must stay identical.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Versione", ReplyAction:="*")>  _
        Function Versione(ByVal request As Prinevik.DnnService.VersioneRequest) As Prinevik.DnnService.VersioneResponse
        
        ''' <summary>
        ''' WCF pairs a Task-returning method named with the Async suffix with its synchronous twin
        ''' when both carry the same Action, treating them as one wire operation. Changing the
        ''' action on only one of the two breaks that pairing. The returned Task completes when the
        ''' VersioneResponse arrives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Versione", ReplyAction:="*")>  _
        Function VersioneAsync(ByVal request As Prinevik.DnnService.VersioneRequest) As System.Threading.Tasks.Task(Of Prinevik.DnnService.VersioneResponse)
        
        ''' <summary>
        ''' The PrinevikService contract declares this same Login action but sends userName and
        ''' password as separate parameters. The LoginRequest wrapper built here therefore has to
        ''' produce a body the same server operation accepts.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Login", ReplyAction:="*")>  _
        Function Login(ByVal request As Prinevik.DnnService.LoginRequest) As Prinevik.DnnService.LoginResponse
        
        ''' <summary>
        ''' Server faults and communication errors on this form reach the caller when the Task is
        ''' awaited, not at the call itself.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Login", ReplyAction:="*")>  _
        Function LoginAsync(ByVal request As Prinevik.DnnService.LoginRequest) As System.Threading.Tasks.Task(Of Prinevik.DnnService.LoginResponse)
        
        ''' <summary>
        ''' The PrinevikService contract also uses this TestLogin action, but there it returns a
        ''' plain String instead of a TestLoginResponse wrapper.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/TestLogin", ReplyAction:="*")>  _
        Function TestLogin(ByVal request As Prinevik.DnnService.TestLoginRequest) As Prinevik.DnnService.TestLoginResponse
        
        ''' <summary>
        ''' This Async twin takes the same TestLoginRequest object and keeps the shared action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/TestLogin", ReplyAction:="*")>  _
        Function TestLoginAsync(ByVal request As Prinevik.DnnService.TestLoginRequest) As System.Threading.Tasks.Task(Of Prinevik.DnnService.TestLoginResponse)
        
        ''' <summary>
        ''' AddEmailMessage is declared only in this contract. Its inputs are members of
        ''' AddEmailMessageRequest, not parameters of this signature, so adding a field means
        ''' changing that wrapper type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/AddEmailMessage", ReplyAction:="*")>  _
        Function AddEmailMessage(ByVal request As Prinevik.DnnService.AddEmailMessageRequest) As Prinevik.DnnService.AddEmailMessageResponse
        
        ''' <summary>
        ''' Building one AddEmailMessageRequest and passing it to either this method or the
        ''' synchronous one produces the same request message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/AddEmailMessage", ReplyAction:="*")>  _
        Function AddEmailMessageAsync(ByVal request As Prinevik.DnnService.AddEmailMessageRequest) As System.Threading.Tasks.Task(Of Prinevik.DnnService.AddEmailMessageResponse)
    End Interface
    
End Namespace

Namespace PrinevikService
    
    ''' <summary>
    ''' A separate ConfigurationName gives this contract its own endpoint entry, even though it
    ''' shares its simple name and service namespace with the DnnService contract. Callers must
    ''' qualify the interface name to pick the right one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(namespace:="http://www.bridevik.com/", ConfigurationName:="PrinevikService.PrinevikServiceSoap")>  _
    Public Interface PrinevikServiceSoap
        
        ''' <summary>
        ''' XmlSerializerFormat sends the parameters and return value through XmlSerializer rather
        ''' than DataContractSerializer, and SupportFaults extends that to fault details. Every
        ''' synchronous method of this contract carries this attribute.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Versione", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Versione() As String
        
        ''' <summary>
        ''' This action is the same as the synchronous Versione above and the DnnService Versione,
        ''' so all three methods reach one server operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Versione", ReplyAction:="*")>  _
        Function VersioneAsync() As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Versione_v2 is a separate server operation with its own action. The parameter name
        ''' codiceCliente becomes the XML element name in the request body, so renaming it changes
        ''' what the server receives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Versione_v2", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Versione_v2(ByVal codiceCliente As String) As String
        
        ''' <summary>
        ''' This Async twin must keep the parameter name codiceCliente for the same reason.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Versione_v2", ReplyAction:="*")>  _
        Function Versione_v2Async(ByVal codiceCliente As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Parameters are written in declaration order, codiceCliente and then versioneCliente, so
        ''' reordering them changes the element order in the request body.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Versione_v3", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Versione_v3(ByVal codiceCliente As String, ByVal versioneCliente As String) As String
        
        ''' <summary>
        ''' The Async twin repeats both parameters in the same order and spelling.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Versione_v3", ReplyAction:="*")>  _
        Function Versione_v3Async(ByVal codiceCliente As String, ByVal versioneCliente As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' userName and password travel as two body elements named exactly like these parameters,
        ''' and the server's Login operation reads them by those names. A MessageInfo is
        ''' deserialized from the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Login", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Login(ByVal userName As String, ByVal password As String) As MessageInfo
        
        ''' <summary>
        ''' This Task-based Login keeps the same action and parameter names as the synchronous one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Login", ReplyAction:="*")>  _
        Function LoginAsync(ByVal userName As String, ByVal password As String) As System.Threading.Tasks.Task(Of MessageInfo)
        
        ''' <summary>
        ''' A DataTable is read together with the schema the server embeds in the reply, so its
        ''' column names and types come from each response and are not fixed by this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaClienti", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaClienti(ByVal userid As String, ByVal password As String) As System.Data.DataTable
        
        ''' <summary>
        ''' The table from this Async twin arrives the same way, with columns set by the reply's
        ''' schema.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaClienti", ReplyAction:="*")>  _
        Function ListaClientiAsync(ByVal userid As String, ByVal password As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' ListaClientiV2 has the same signature as ListaClienti but its own action. The two reach
        ''' different server operations and may return tables with different columns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaClientiV2", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaClientiV2(ByVal userid As String, ByVal password As String) As System.Data.DataTable
        
        ''' <summary>
        ''' This Async twin shares the ListaClientiV2 action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaClientiV2", ReplyAction:="*")>  _
        Function ListaClientiV2Async(ByVal userid As String, ByVal password As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' ListaArticoli takes no arguments and receives whatever rows the server returns in a
        ''' single reply. The binding's maximum received message size caps how large that table can
        ''' be.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaArticoli", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaArticoli() As System.Data.DataTable
        
        ''' <summary>
        ''' This Async twin also sends an empty request body.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaArticoli", ReplyAction:="*")>  _
        Function ListaArticoliAsync() As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' ListaArticoliV2 has a distinct action but the same empty signature, so the method called
        ''' decides which server operation runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaArticoliV2", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaArticoliV2() As System.Data.DataTable
        
        ''' <summary>
        ''' This Async twin shares the ListaArticoliV2 action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaArticoliV2", ReplyAction:="*")>  _
        Function ListaArticoliV2Async() As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' Here TestLogin returns a plain String, while the DnnService contract uses the same
        ''' action with wrapper request and response types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/TestLogin", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function TestLogin(ByVal user As String, ByVal pwd As String) As String
        
        ''' <summary>
        ''' The Async twin keeps the user and pwd element names.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/TestLogin", ReplyAction:="*")>  _
        Function TestLoginAsync(ByVal user As String, ByVal pwd As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' ListaPromo sends an empty request body and leaves the server alone to decide which rows
        ''' come back.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaPromo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaPromo() As System.Data.DataTable
        
        ''' <summary>
        ''' This Async twin shares the ListaPromo action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaPromo", ReplyAction:="*")>  _
        Function ListaPromoAsync() As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' NuovoOrdine sends the array as repeated elements in array order and gets a single
        ''' MessageInfo back for the whole call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/NuovoOrdine", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function NuovoOrdine(ByVal righe() As RigaOrdineTarget) As MessageInfo
        
        ''' <summary>
        ''' The Async twin sends the same RigaOrdineTarget array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/NuovoOrdine", ReplyAction:="*")>  _
        Function NuovoOrdineAsync(ByVal righe() As RigaOrdineTarget) As System.Threading.Tasks.Task(Of MessageInfo)
        
        ''' <summary>
        ''' Each NuovoOrdine version has its own action and its own line type, so the line type must
        ''' match the method called. For example, a RigaOrdineTargetV2 array compiles only against
        ''' NuovoOrdine_V2.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/NuovoOrdine_V2", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function NuovoOrdine_V2(ByVal righe() As RigaOrdineTargetV2) As MessageInfo
        
        ''' <summary>
        ''' This Async twin shares the NuovoOrdine_V2 action and line type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/NuovoOrdine_V2", ReplyAction:="*")>  _
        Function NuovoOrdine_V2Async(ByVal righe() As RigaOrdineTargetV2) As System.Threading.Tasks.Task(Of MessageInfo)
        
        ''' <summary>
        ''' NuovoOrdine_V3 takes RigaOrdineTargetV3 lines under its own action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/NuovoOrdine_V3", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function NuovoOrdine_V3(ByVal righe() As RigaOrdineTargetV3) As MessageInfo
        
        ''' <summary>
        ''' This Async twin shares the NuovoOrdine_V3 action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/NuovoOrdine_V3", ReplyAction:="*")>  _
        Function NuovoOrdine_V3Async(ByVal righe() As RigaOrdineTargetV3) As System.Threading.Tasks.Task(Of MessageInfo)
        
        ''' <summary>
        ''' NuovoOrdine_V4 takes RigaOrdineTargetV4 lines under its own action and also returns one
        ''' MessageInfo.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/NuovoOrdine_V4", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function NuovoOrdine_V4(ByVal righe() As RigaOrdineTargetV4) As MessageInfo
        
        ''' <summary>
        ''' This Async twin shares the NuovoOrdine_V4 action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/NuovoOrdine_V4", ReplyAction:="*")>  _
        Function NuovoOrdine_V4Async(ByVal righe() As RigaOrdineTargetV4) As System.Threading.Tasks.Task(Of MessageInfo)
        
        ''' <summary>
        ''' GetDestinazione returns a single Destinazione object built from the reply for the two
        ''' string arguments codCf and numDest.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/GetDestinazione", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetDestinazione(ByVal codCf As String, ByVal numDest As String) As Destinazione
        
        ''' <summary>
        ''' The Async twin keeps the codCf and numDest element names.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/GetDestinazione", ReplyAction:="*")>  _
        Function GetDestinazioneAsync(ByVal codCf As String, ByVal numDest As String) As System.Threading.Tasks.Task(Of Destinazione)
        
        ''' <summary>
        ''' This Backup variant has the same signature as ListaDestinazioniCliente but its own
        ''' action. Switching between the two changes which server operation runs without changing
        ''' any caller types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaDestinazioniClienteBackup", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaDestinazioniClienteBackup(ByVal codCf As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaDestinazioniClienteBackup", ReplyAction:="*")>  _
        Function ListaDestinazioniClienteBackupAsync(ByVal codCf As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' This action is distinct from the Backup one, although both take only codCf and return a
        ''' DataTable.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaDestinazioniCliente", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaDestinazioniCliente(ByVal codCf As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaDestinazioniCliente", ReplyAction:="*")>  _
        Function ListaDestinazioniClienteAsync(ByVal codCf As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' codUtenteDNN is sent under exactly that element name, and the columns of the returned
        ''' table are defined by the reply's schema.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaDestinazioniPredefiniteClienteDaWeb", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaDestinazioniPredefiniteClienteDaWeb(ByVal codUtenteDNN As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaDestinazioniPredefiniteClienteDaWeb", ReplyAction:="*")>  _
        Function ListaDestinazioniPredefiniteClienteDaWebAsync(ByVal codUtenteDNN As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' ListaDestinazioniAgente takes one string, codiceAgente, and returns a table like the
        ''' other destination lists.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaDestinazioniAgente", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaDestinazioniAgente(ByVal codiceAgente As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaDestinazioniAgente", ReplyAction:="*")>  _
        Function ListaDestinazioniAgenteAsync(ByVal codiceAgente As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' daData and aData are Date value types, so they can never be Nothing. XmlSerializer
        ''' writes each one as an XML dateTime, and nothing in this contract checks their order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaOrdini", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaOrdini(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaOrdini", ReplyAction:="*")>  _
        Function ListaOrdiniAsync(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' ListaOrdiniRighe takes the same four arguments as ListaOrdini under a separate action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaOrdiniRighe", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaOrdiniRighe(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaOrdiniRighe", ReplyAction:="*")>  _
        Function ListaOrdiniRigheAsync(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' ListaSpedizioni follows the same four-argument pattern, with two Date values that are
        ''' always sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaSpedizioni", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaSpedizioni(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaSpedizioni", ReplyAction:="*")>  _
        Function ListaSpedizioniAsync(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' ListaSpedizioniRighe repeats the ListaSpedizioni signature under its own action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaSpedizioniRighe", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaSpedizioniRighe(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaSpedizioniRighe", ReplyAction:="*")>  _
        Function ListaSpedizioniRigheAsync(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        ''' <summary>
        ''' GetClienteBackup and GetCliente share a signature and both return ClienteInfo, but they
        ''' differ in action and so in server operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/GetClienteBackup", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetClienteBackup(ByVal userName As String, ByVal codCf As String) As ClienteInfo
        
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/GetClienteBackup", ReplyAction:="*")>  _
        Function GetClienteBackupAsync(ByVal userName As String, ByVal codCf As String) As System.Threading.Tasks.Task(Of ClienteInfo)
        
        ''' <summary>
        ''' GetCliente sends userName and codCf as two body elements named like the parameters.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/GetCliente", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetCliente(ByVal userName As String, ByVal codCf As String) As ClienteInfo
        
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/GetCliente", ReplyAction:="*")>  _
        Function GetClienteAsync(ByVal userName As String, ByVal codCf As String) As System.Threading.Tasks.Task(Of ClienteInfo)
        
        ''' <summary>
        ''' ListaZoneAgente returns its result as one String rather than a table, so any structure
        ''' inside it is set by the server.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaZoneAgente", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ListaZoneAgente(ByVal username As String) As String
        
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/ListaZoneAgente", ReplyAction:="*")>  _
        Function ListaZoneAgenteAsync(ByVal username As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' These parameter names start with capitals, and XML element names are case-sensitive, so
        ''' renaming Username to userName would change the element the server reads. Data_consegna
        ''' is a Date value type and is always sent, and righeInput goes in array order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Nuovo_Ordine_Cliente", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Nuovo_Ordine_Cliente(ByVal Username As String, ByVal Password As String, ByVal Data_consegna As Date, ByVal Note_Interne As String, ByVal Num_Ordine_Cliente As String, ByVal righeInput() As RigaOrdineCliente) As MessageInfo
        
        ''' <summary>
        ''' The Async twin repeats all six parameters in the same order and spelling, and they must
        ''' stay in step with the synchronous method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(action:="http://www.bridevik.com/Nuovo_Ordine_Cliente", ReplyAction:="*")>  _
        Function Nuovo_Ordine_ClienteAsync(ByVal Username As String, ByVal Password As String, ByVal Data_consegna As Date, ByVal Note_Interne As String, ByVal Num_Ordine_Cliente As String, ByVal righeInput() As RigaOrdineCliente) As System.Threading.Tasks.Task(Of MessageInfo)
    End Interface
    
End Namespace
