' Defines a WCF client for a SOAP order service, plus three order-line types that the order
' submission calls send as arrays. A caller fills RigaOrdineTarget, RigaOrdineTargetV2 or
' RigaOrdineTargetV3 objects and passes the array to NuovoOrdine, NuovoOrdine_V2 or
' NuovoOrdine_V3. PrinevikServiceSoapClient hands the array to the WCF channel, and XmlSerializer
' writes each property as an XML element in the sequence set by its Order value. Every setter on
' the line types raises PropertyChanged, so the same objects can also back data-bound screens. The
' client holds no state of its own: each method forwards its arguments in one line to
' ClientBase.Channel, in a blocking form and a Task-returning Async form, and calls that need
' credentials take them again every time.
Option Strict On
Option Explicit On


Namespace PrinevikService
    
    ''' <summary>
    ''' Order line for the third format: the nine fields of RigaOrdineTargetV2 plus six
    ''' delivery-destination fields. The destination fields take Order 6 to 11, between SCONTO and
    ''' RIFERIMENTO, so they sit in the middle of the XML element sequence rather than at the end.
    ''' XmlType puts every element in the namespace it names, and that namespace is part of what the
    ''' receiving side matches on.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Public Class RigaOrdineTargetV3
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Article code. If it is left Nothing, XmlSerializer leaves the COD_ART element out of the
        ''' request rather than sending an empty element, and the same holds for every String field
        ''' in these types.
        ''' </summary>
        Private cOD_ARTField As String
        
        Private cOD_CFField As String
        
        ''' <summary>
        ''' Date cannot hold Nothing, so a delivery date that is never assigned is still serialized,
        ''' carrying Date.MinValue rather than being omitted.
        ''' </summary>
        Private dATA_CONSEGNAField As Date
        
        ''' <summary>
        ''' Date keeps a time of day, and XmlSerializer writes it as a full date-time. A value taken
        ''' from Now therefore carries its hours and minutes to the service unless the caller keeps
        ''' only the date part.
        ''' </summary>
        Private dATA_ORDINE_CLIENTEField As Date
        
        ''' <summary>
        ''' Decimal stores a quantity such as 2.5 exactly on the wire, with no binary rounding. The
        ''' default is 0, and that 0 is sent if the property is never set.
        ''' </summary>
        Private qUANT_RIGAField As Decimal
        
        ''' <summary>
        ''' Integer discount, so a fractional value cannot be stored. Under Option Strict, assigning
        ''' 12.5 needs an explicit conversion, and CInt(12.5) gives 12 because CInt rounds halves to
        ''' the even neighbour (CInt(13.5) gives 14).
        ''' </summary>
        Private sCONTOField As Integer
        
        'NUOVI CAMPI
        Private nUMDESTINAZIONEField As String

        ''' <summary>
        ''' The destination strings are sent exactly as given. Nothing in this type checks that they
        ''' agree with NUMDESTINAZIONE or with each other, so a caller that copies a destination
        ''' into a line must fill each field itself.
        ''' </summary>
        Private dESCRIZIONEDESTINAZIONEMERCEField As String

        Private dESTINAZIONEMERCEINDIRIZZOField As String

        ''' <summary>
        ''' Postal code is held as a String, so a code such as 01234 keeps its leading zero when
        ''' serialized; a numeric type would send 1234.
        ''' </summary>
        Private dESTINAZIONEMERCECAPField As String

        Private dESTINAZIONEMERCECOMUNEField As String

        Private dESTINAZIONEMERCEPROVINCIAField As String
        ' FINE

        Private rIFERIMENTOField As String
        
        Private nOTE_INTField As String
        
        Private nUM_ORDINE_CLIENTEField As String
        
        ''' <summary>
        ''' Order makes XmlSerializer write the elements in exactly this sequence. Once any member
        ''' of a class has an Order value, every serialized member of that class needs one.
        ''' Otherwise the serializer throws InvalidOperationException the first time the type is
        ''' used, so any property added later needs its own Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property COD_ART() As String
            Get
                Return Me.cOD_ARTField
            End Get
            Set
                Me.cOD_ARTField = value
                ' The field is assigned before the event fires, so a handler that reads COD_ART
                ' sees the new value. The event fires on every assignment, even when the value has
                ' not changed, and each setter below follows the same pattern.
                Me.RaisePropertyChanged("COD_ART")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property COD_CF() As String
            Get
                Return Me.cOD_CFField
            End Get
            Set
                Me.cOD_CFField = value
                Me.RaisePropertyChanged("COD_CF")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property DATA_CONSEGNA() As Date
            Get
                Return Me.dATA_CONSEGNAField
            End Get
            Set
                Me.dATA_CONSEGNAField = value
                Me.RaisePropertyChanged("DATA_CONSEGNA")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DATA_ORDINE_CLIENTE() As Date
            Get
                Return Me.dATA_ORDINE_CLIENTEField
            End Get
            Set
                Me.dATA_ORDINE_CLIENTEField = value
                Me.RaisePropertyChanged("DATA_ORDINE_CLIENTE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property QUANT_RIGA() As Decimal
            Get
                Return Me.qUANT_RIGAField
            End Get
            Set
                Me.qUANT_RIGAField = value
                Me.RaisePropertyChanged("QUANT_RIGA")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property SCONTO() As Integer
            Get
                Return Me.sCONTOField
            End Get
            Set
                Me.sCONTOField = value
                Me.RaisePropertyChanged("SCONTO")
            End Set
        End Property

        ''' <summary>
        ''' No underscore is needed after this attribute because VB continues the line implicitly
        ''' after an attribute. Order 6 here pushes RIFERIMENTO, NOTE_INT and NUM_ORDINE_CLIENTE to
        ''' 12, 13 and 14.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>
        Public Property NUMDESTINAZIONE() As String
            Get
                Return Me.nUMDESTINAZIONEField
            End Get
            Set
                ' The number is stored as text, so a value such as 007 is sent with its leading
                ' zeros and is never parsed or range-checked here.
                Me.nUMDESTINAZIONEField = value
                Me.RaisePropertyChanged("NUMDESTINAZIONE")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>
        Public Property DESCRIZIONEDESTINAZIONEMERCE() As String
            Get
                Return Me.dESCRIZIONEDESTINAZIONEMERCEField
            End Get
            Set
                Me.dESCRIZIONEDESTINAZIONEMERCEField = value
                Me.RaisePropertyChanged("DESCRIZIONEDESTINAZIONEMERCE")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>
        Public Property DESTINAZIONEMERCEINDIRIZZO() As String
            Get
                Return Me.dESTINAZIONEMERCEINDIRIZZOField
            End Get
            Set
                Me.dESTINAZIONEMERCEINDIRIZZOField = value
                Me.RaisePropertyChanged("DESTINAZIONEMERCEINDIRIZZO")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>
        Public Property DESTINAZIONEMERCECAP() As String
            Get
                Return Me.dESTINAZIONEMERCECAPField
            End Get
            Set
                Me.dESTINAZIONEMERCECAPField = value
                Me.RaisePropertyChanged("DESTINAZIONEMERCECAP")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>
        Public Property DESTINAZIONEMERCECOMUNE() As String
            Get
                Return Me.dESTINAZIONEMERCECOMUNEField
            End Get
            Set
                Me.dESTINAZIONEMERCECOMUNEField = value
                Me.RaisePropertyChanged("DESTINAZIONEMERCECOMUNE")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>
        Public Property DESTINAZIONEMERCEPROVINCIA() As String
            Get
                Return Me.dESTINAZIONEMERCEPROVINCIAField
            End Get
            Set
                Me.dESTINAZIONEMERCEPROVINCIAField = value
                Me.RaisePropertyChanged("DESTINAZIONEMERCEPROVINCIA")
            End Set
        End Property

        ''' <summary>
        ''' RIFERIMENTO is element 12 in this type but element 6 in RigaOrdineTargetV2, so the two
        ''' types produce different XML even though their shared properties have the same names.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>
        Public Property RIFERIMENTO() As String
            Get
                Return Me.rIFERIMENTOField
            End Get
            Set
                Me.rIFERIMENTOField = value
                Me.RaisePropertyChanged("RIFERIMENTO")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property NOTE_INT() As String
            Get
                Return Me.nOTE_INTField
            End Get
            Set
                Me.nOTE_INTField = value
                Me.RaisePropertyChanged("NOTE_INT")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element of the sequence. Nothing after Order 14 is serialized, so a new field added
        ''' after this one would need Order 15.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>
        Public Property NUM_ORDINE_CLIENTE() As String
            Get
                Return Me.nUM_ORDINE_CLIENTEField
            End Get
            Set
                Me.nUM_ORDINE_CLIENTEField = value
                Me.RaisePropertyChanged("NUM_ORDINE_CLIENTE")
            End Set
        End Property
        
        ''' <summary>
        ''' RaiseEvent on a VB event does nothing when no handler is attached, so objects built only
        ''' to be sent through the client raise no visible notifications.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own values. The name
        ''' string must match the property name exactly, because binding listeners compare it to
        ''' find the changed property; renaming a property means editing the string in its setter
        ''' too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Order line for the second format: the same eight fields as RigaOrdineTarget, in a different
    ''' element order, plus RIFERIMENTO between SCONTO and NOTE_INT. Its shape and behaviour match
    ''' RigaOrdineTargetV3 without the destination fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Public Class RigaOrdineTargetV2
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private cOD_ARTField As String
        
        Private cOD_CFField As String
        
        Private dATA_CONSEGNAField As Date
        
        Private dATA_ORDINE_CLIENTEField As Date
        
        Private qUANT_RIGAField As Decimal
        
        Private sCONTOField As Integer
        
        ''' <summary>
        ''' RIFERIMENTO is the only field this type adds to RigaOrdineTarget. A String left Nothing
        ''' is simply left out of the XML, so lines built without it still serialize.
        ''' </summary>
        Private rIFERIMENTOField As String
        
        Private nOTE_INTField As String
        
        Private nUM_ORDINE_CLIENTEField As String
        
        ''' <summary>
        ''' Order runs COD_ART, COD_CF, the two dates, QUANT_RIGA, SCONTO, then RIFERIMENTO,
        ''' NOTE_INT and NUM_ORDINE_CLIENTE. Changing any of these values changes the XML sequence
        ''' that NuovoOrdine_V2 sends.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property COD_ART() As String
            Get
                Return Me.cOD_ARTField
            End Get
            Set
                Me.cOD_ARTField = value
                Me.RaisePropertyChanged("COD_ART")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property COD_CF() As String
            Get
                Return Me.cOD_CFField
            End Get
            Set
                Me.cOD_CFField = value
                Me.RaisePropertyChanged("COD_CF")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property DATA_CONSEGNA() As Date
            Get
                Return Me.dATA_CONSEGNAField
            End Get
            Set
                Me.dATA_CONSEGNAField = value
                Me.RaisePropertyChanged("DATA_CONSEGNA")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DATA_ORDINE_CLIENTE() As Date
            Get
                Return Me.dATA_ORDINE_CLIENTEField
            End Get
            Set
                Me.dATA_ORDINE_CLIENTEField = value
                Me.RaisePropertyChanged("DATA_ORDINE_CLIENTE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property QUANT_RIGA() As Decimal
            Get
                Return Me.qUANT_RIGAField
            End Get
            Set
                Me.qUANT_RIGAField = value
                Me.RaisePropertyChanged("QUANT_RIGA")
            End Set
        End Property
        
        ''' <summary>
        ''' Same Integer discount as in the V3 type, so both formats lose any fractional part in the
        ''' same way before sending.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property SCONTO() As Integer
            Get
                Return Me.sCONTOField
            End Get
            Set
                Me.sCONTOField = value
                Me.RaisePropertyChanged("SCONTO")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property RIFERIMENTO() As String
            Get
                Return Me.rIFERIMENTOField
            End Get
            Set
                Me.rIFERIMENTOField = value
                Me.RaisePropertyChanged("RIFERIMENTO")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property NOTE_INT() As String
            Get
                Return Me.nOTE_INTField
            End Get
            Set
                Me.nOTE_INTField = value
                Me.RaisePropertyChanged("NOTE_INT")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property NUM_ORDINE_CLIENTE() As String
            Get
                Return Me.nUM_ORDINE_CLIENTEField
            End Get
            Set
                Me.nUM_ORDINE_CLIENTEField = value
                Me.RaisePropertyChanged("NUM_ORDINE_CLIENTE")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Order line for the first NuovoOrdine format, with eight fields. Its Order values follow the
    ''' alphabetical order of the element names, so NOTE_INT and NUM_ORDINE_CLIENTE come before
    ''' QUANT_RIGA and SCONTO, unlike in RigaOrdineTargetV2 and RigaOrdineTargetV3.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Public Class RigaOrdineTarget
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private cOD_ARTField As String
        
        Private cOD_CFField As String
        
        Private dATA_CONSEGNAField As Date
        
        Private dATA_ORDINE_CLIENTEField As Date
        
        ''' <summary>
        ''' The fields are declared alphabetically, matching the element order this type uses, which
        ''' is not the order of the other two line types.
        ''' </summary>
        Private nOTE_INTField As String
        
        Private nUM_ORDINE_CLIENTEField As String
        
        Private qUANT_RIGAField As Decimal
        
        Private sCONTOField As Integer
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property COD_ART() As String
            Get
                Return Me.cOD_ARTField
            End Get
            Set
                Me.cOD_ARTField = value
                Me.RaisePropertyChanged("COD_ART")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property COD_CF() As String
            Get
                Return Me.cOD_CFField
            End Get
            Set
                Me.cOD_CFField = value
                Me.RaisePropertyChanged("COD_CF")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property DATA_CONSEGNA() As Date
            Get
                Return Me.dATA_CONSEGNAField
            End Get
            Set
                Me.dATA_CONSEGNAField = value
                Me.RaisePropertyChanged("DATA_CONSEGNA")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DATA_ORDINE_CLIENTE() As Date
            Get
                Return Me.dATA_ORDINE_CLIENTEField
            End Get
            Set
                Me.dATA_ORDINE_CLIENTEField = value
                Me.RaisePropertyChanged("DATA_ORDINE_CLIENTE")
            End Set
        End Property
        
        ''' <summary>
        ''' NOTE_INT is element 4 here, 7 in RigaOrdineTargetV2 and 13 in RigaOrdineTargetV3.
        ''' Copying values between the line types by element position instead of by property name
        ''' would put them in the wrong fields.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property NOTE_INT() As String
            Get
                Return Me.nOTE_INTField
            End Get
            Set
                Me.nOTE_INTField = value
                Me.RaisePropertyChanged("NOTE_INT")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property NUM_ORDINE_CLIENTE() As String
            Get
                Return Me.nUM_ORDINE_CLIENTEField
            End Get
            Set
                Me.nUM_ORDINE_CLIENTEField = value
                Me.RaisePropertyChanged("NUM_ORDINE_CLIENTE")
            End Set
        End Property
        
        ''' <summary>
        ''' QUANT_RIGA is element 6 here but 4 in the other two types. The Decimal default of 0 is
        ''' sent if it is never set, just as in the other types.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property QUANT_RIGA() As Decimal
            Get
                Return Me.qUANT_RIGAField
            End Get
            Set
                Me.qUANT_RIGAField = value
                Me.RaisePropertyChanged("QUANT_RIGA")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property SCONTO() As Integer
            Get
                Return Me.sCONTOField
            End Get
            Set
                Me.sCONTOField = value
                Me.RaisePropertyChanged("SCONTO")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' WCF proxy. ClientBase creates a channel for the PrinevikServiceSoap contract, and each
    ''' method passes its arguments through unchanged, returns what the channel returns and lets the
    ''' channel's exceptions propagate. Close or abort an instance when done with it. Once its
    ''' channel has faulted, for example after a communication error, further calls on the same
    ''' instance throw CommunicationObjectFaultedException, so a new client has to be created.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class PrinevikServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of PrinevikService.PrinevikServiceSoap)
        Implements PrinevikService.PrinevikServiceSoap
        
        ''' <summary>
        ''' Uses the endpoint configured for this contract in the application configuration.
        ''' Construction throws InvalidOperationException if none is configured or if more than one
        ''' matches the contract.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the endpoint element with this name from configuration. It is needed when
        ''' several endpoints exist for the contract and the parameterless constructor would fail.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviours from the named endpoint but sends to remoteAddress
        ''' instead. The string must form an absolute URI, or construction fails.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but with a ready-made EndpointAddress, which can also carry
        ''' an identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client without reading configuration, so settings such as timeouts and
        ''' message size limits come only from the Binding object passed in.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The blocking methods wait on the channel until the reply arrives or the binding's send
        ''' timeout expires. A timeout surfaces as a TimeoutException from the call.
        ''' </summary>
        Public Function Versione() As String Implements PrinevikService.PrinevikServiceSoap.Versione
            Return MyBase.Channel.Versione
        End Function
        
        ''' <summary>
        ''' Each Async method returns the channel's Task without awaiting it. Errors from the call
        ''' therefore appear when the task is awaited, not when this method returns.
        ''' </summary>
        Public Function VersioneAsync() As System.Threading.Tasks.Task(Of String) Implements PrinevikService.PrinevikServiceSoap.VersioneAsync
            Return MyBase.Channel.VersioneAsync
        End Function
        
        Public Function Versione_v2(ByVal codiceCliente As String) As String Implements PrinevikService.PrinevikServiceSoap.Versione_v2
            Return MyBase.Channel.Versione_v2(codiceCliente)
        End Function
        
        Public Function Versione_v2Async(ByVal codiceCliente As String) As System.Threading.Tasks.Task(Of String) Implements PrinevikService.PrinevikServiceSoap.Versione_v2Async
            Return MyBase.Channel.Versione_v2Async(codiceCliente)
        End Function
        
        ''' <summary>
        ''' The three Versione calls differ only in how many identifying arguments they send. Each
        ''' returns a String that this class passes back without parsing it.
        ''' </summary>
        Public Function Versione_v3(ByVal codiceCliente As String, ByVal versioneCliente As String) As String Implements PrinevikService.PrinevikServiceSoap.Versione_v3
            Return MyBase.Channel.Versione_v3(codiceCliente, versioneCliente)
        End Function
        
        Public Function Versione_v3Async(ByVal codiceCliente As String, ByVal versioneCliente As String) As System.Threading.Tasks.Task(Of String) Implements PrinevikService.PrinevikServiceSoap.Versione_v3Async
            Return MyBase.Channel.Versione_v3Async(codiceCliente, versioneCliente)
        End Function
        
        ''' <summary>
        ''' Login returns a MessageInfo, and nothing from it is kept on the client. Methods such as
        ''' ListaClienti and ListaOrdini still need userid and password on every call.
        ''' </summary>
        Public Function Login(ByVal userName As String, ByVal password As String) As PrinevikService.MessageInfo Implements PrinevikService.PrinevikServiceSoap.Login
            Return MyBase.Channel.Login(userName, password)
        End Function
        
        Public Function LoginAsync(ByVal userName As String, ByVal password As String) As System.Threading.Tasks.Task(Of PrinevikService.MessageInfo) Implements PrinevikService.PrinevikServiceSoap.LoginAsync
            Return MyBase.Channel.LoginAsync(userName, password)
        End Function
        
        ''' <summary>
        ''' Results arrive as a DataTable whose columns and rows are whatever the service puts in
        ''' the serialized table. This class neither checks nor reshapes them.
        ''' </summary>
        Public Function ListaClienti(ByVal userid As String, ByVal password As String) As System.Data.DataTable Implements PrinevikService.PrinevikServiceSoap.ListaClienti
            Return MyBase.Channel.ListaClienti(userid, password)
        End Function
        
        Public Function ListaClientiAsync(ByVal userid As String, ByVal password As String) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PrinevikService.PrinevikServiceSoap.ListaClientiAsync
            Return MyBase.Channel.ListaClientiAsync(userid, password)
        End Function
        
        ''' <summary>
        ''' The V2 list has the same argument shape as ListaClienti and goes to its own operation;
        ''' this client never falls back from one to the other.
        ''' </summary>
        Public Function ListaClientiV2(ByVal userid As String, ByVal password As String) As System.Data.DataTable Implements PrinevikService.PrinevikServiceSoap.ListaClientiV2
            Return MyBase.Channel.ListaClientiV2(userid, password)
        End Function
        
        Public Function ListaClientiV2Async(ByVal userid As String, ByVal password As String) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PrinevikService.PrinevikServiceSoap.ListaClientiV2Async
            Return MyBase.Channel.ListaClientiV2Async(userid, password)
        End Function
        
        ''' <summary>
        ''' ListaArticoli, its V2 form and ListaPromo take no arguments, so this client sends no
        ''' credentials with them.
        ''' </summary>
        Public Function ListaArticoli() As System.Data.DataTable Implements PrinevikService.PrinevikServiceSoap.ListaArticoli
            Return MyBase.Channel.ListaArticoli
        End Function
        
        Public Function ListaArticoliAsync() As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PrinevikService.PrinevikServiceSoap.ListaArticoliAsync
            Return MyBase.Channel.ListaArticoliAsync
        End Function
        
        Public Function ListaArticoliV2() As System.Data.DataTable Implements PrinevikService.PrinevikServiceSoap.ListaArticoliV2
            Return MyBase.Channel.ListaArticoliV2
        End Function
        
        Public Function ListaArticoliV2Async() As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PrinevikService.PrinevikServiceSoap.ListaArticoliV2Async
            Return MyBase.Channel.ListaArticoliV2Async
        End Function
        
        ''' <summary>
        ''' Unlike Login, TestLogin returns a plain String rather than a MessageInfo, and the string
        ''' is passed back untouched.
        ''' </summary>
        Public Function TestLogin(ByVal user As String, ByVal pwd As String) As String Implements PrinevikService.PrinevikServiceSoap.TestLogin
            Return MyBase.Channel.TestLogin(user, pwd)
        End Function
        
        Public Function TestLoginAsync(ByVal user As String, ByVal pwd As String) As System.Threading.Tasks.Task(Of String) Implements PrinevikService.PrinevikServiceSoap.TestLoginAsync
            Return MyBase.Channel.TestLoginAsync(user, pwd)
        End Function
        
        Public Function ListaPromo() As System.Data.DataTable Implements PrinevikService.PrinevikServiceSoap.ListaPromo
            Return MyBase.Channel.ListaPromo
        End Function
        
        Public Function ListaPromoAsync() As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PrinevikService.PrinevikServiceSoap.ListaPromoAsync
            Return MyBase.Channel.ListaPromoAsync
        End Function
        
        ''' <summary>
        ''' The array is sent as given: this method passes Nothing or an empty array to the channel
        ''' without checking it. Each element is serialized with the element order of
        ''' RigaOrdineTarget.
        ''' </summary>
        Public Function NuovoOrdine(ByVal righe() As RigaOrdineTarget) As PrinevikService.MessageInfo Implements PrinevikService.PrinevikServiceSoap.NuovoOrdine
            Return MyBase.Channel.NuovoOrdine(righe)
        End Function
        
        Public Function NuovoOrdineAsync(ByVal righe() As RigaOrdineTarget) As System.Threading.Tasks.Task(Of PrinevikService.MessageInfo) Implements PrinevikService.PrinevikServiceSoap.NuovoOrdineAsync
            Return MyBase.Channel.NuovoOrdineAsync(righe)
        End Function
        
        ''' <summary>
        ''' Same forwarding as NuovoOrdine, but the lines use the RigaOrdineTargetV2 element order,
        ''' so lines built as RigaOrdineTarget cannot be passed here without copying each property
        ''' by name.
        ''' </summary>
        Public Function NuovoOrdine_V2(ByVal righe() As RigaOrdineTargetV2) As PrinevikService.MessageInfo Implements PrinevikService.PrinevikServiceSoap.NuovoOrdine_V2
            Return MyBase.Channel.NuovoOrdine_V2(righe)
        End Function
        
        Public Function NuovoOrdine_V2Async(ByVal righe() As RigaOrdineTargetV2) As System.Threading.Tasks.Task(Of PrinevikService.MessageInfo) Implements PrinevikService.PrinevikServiceSoap.NuovoOrdine_V2Async
            Return MyBase.Channel.NuovoOrdine_V2Async(righe)
        End Function
        
        ''' <summary>
        ''' V3 lines carry their destination fields inline. GetDestinazione returns those details as
        ''' a separate Destinazione, and mapping one onto the other is left to the caller.
        ''' </summary>
        Public Function NuovoOrdine_V3(ByVal righe() As RigaOrdineTargetV3) As PrinevikService.MessageInfo Implements PrinevikService.PrinevikServiceSoap.NuovoOrdine_V3
            Return MyBase.Channel.NuovoOrdine_V3(righe)
        End Function
        
        Public Function NuovoOrdine_V3Async(ByVal righe() As RigaOrdineTargetV3) As System.Threading.Tasks.Task(Of PrinevikService.MessageInfo) Implements PrinevikService.PrinevikServiceSoap.NuovoOrdine_V3Async
            Return MyBase.Channel.NuovoOrdine_V3Async(righe)
        End Function

        ''' <summary>
        ''' Same forwarding as NuovoOrdine_V3, but with the RigaOrdineTargetV4 line type, whose
        ''' element layout decides what is sent.
        ''' </summary>
        Public Function NuovoOrdine_V4(ByVal righe() As RigaOrdineTargetV4) As PrinevikService.MessageInfo Implements PrinevikService.PrinevikServiceSoap.NuovoOrdine_V4
            Return MyBase.Channel.NuovoOrdine_V4(righe)
        End Function
        
        Public Function NuovoOrdine_V4Async(ByVal righe() As RigaOrdineTargetV4) As System.Threading.Tasks.Task(Of PrinevikService.MessageInfo) Implements PrinevikService.PrinevikServiceSoap.NuovoOrdine_V4Async
            Return MyBase.Channel.NuovoOrdine_V4Async(righe)
        End Function
        
        ''' <summary>
        ''' codCf and numDest are both sent as Strings, the same type as the COD_CF and
        ''' NUMDESTINAZIONE properties on RigaOrdineTargetV3, so values can be passed across with no
        ''' conversion.
        ''' </summary>
        Public Function GetDestinazione(ByVal codCf As String, ByVal numDest As String) As PrinevikService.Destinazione Implements PrinevikService.PrinevikServiceSoap.GetDestinazione
            Return MyBase.Channel.GetDestinazione(codCf, numDest)
        End Function
        
        Public Function GetDestinazioneAsync(ByVal codCf As String, ByVal numDest As String) As System.Threading.Tasks.Task(Of PrinevikService.Destinazione) Implements PrinevikService.PrinevikServiceSoap.GetDestinazioneAsync
            Return MyBase.Channel.GetDestinazioneAsync(codCf, numDest)
        End Function
        
        ''' <summary>
        ''' The Backup and non-Backup destination lists have identical signatures. Each name goes to
        ''' its own operation, and this client makes no choice between them.
        ''' </summary>
        Public Function ListaDestinazioniClienteBackup(ByVal codCf As String) As System.Data.DataTable Implements PrinevikService.PrinevikServiceSoap.ListaDestinazioniClienteBackup
            Return MyBase.Channel.ListaDestinazioniClienteBackup(codCf)
        End Function
        
        Public Function ListaDestinazioniClienteBackupAsync(ByVal codCf As String) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PrinevikService.PrinevikServiceSoap.ListaDestinazioniClienteBackupAsync
            Return MyBase.Channel.ListaDestinazioniClienteBackupAsync(codCf)
        End Function
        
        Public Function ListaDestinazioniCliente(ByVal codCf As String) As System.Data.DataTable Implements PrinevikService.PrinevikServiceSoap.ListaDestinazioniCliente
            Return MyBase.Channel.ListaDestinazioniCliente(codCf)
        End Function
        
        Public Function ListaDestinazioniClienteAsync(ByVal codCf As String) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PrinevikService.PrinevikServiceSoap.ListaDestinazioniClienteAsync
            Return MyBase.Channel.ListaDestinazioniClienteAsync(codCf)
        End Function
        
        ''' <summary>
        ''' Keyed by a user code rather than by codCf, so it cannot be driven directly by the COD_CF
        ''' of an order line.
        ''' </summary>
        Public Function ListaDestinazioniPredefiniteClienteDaWeb(ByVal codUtenteDNN As String) As System.Data.DataTable Implements PrinevikService.PrinevikServiceSoap.ListaDestinazioniPredefiniteClienteDaWeb
            Return MyBase.Channel.ListaDestinazioniPredefiniteClienteDaWeb(codUtenteDNN)
        End Function
        
        Public Function ListaDestinazioniPredefiniteClienteDaWebAsync(ByVal codUtenteDNN As String) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PrinevikService.PrinevikServiceSoap.ListaDestinazioniPredefiniteClienteDaWebAsync
            Return MyBase.Channel.ListaDestinazioniPredefiniteClienteDaWebAsync(codUtenteDNN)
        End Function
        
        Public Function ListaDestinazioniAgente(ByVal codiceAgente As String) As System.Data.DataTable Implements PrinevikService.PrinevikServiceSoap.ListaDestinazioniAgente
            Return MyBase.Channel.ListaDestinazioniAgente(codiceAgente)
        End Function
        
        Public Function ListaDestinazioniAgenteAsync(ByVal codiceAgente As String) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PrinevikService.PrinevikServiceSoap.ListaDestinazioniAgenteAsync
            Return MyBase.Channel.ListaDestinazioniAgenteAsync(codiceAgente)
        End Function
        
        ''' <summary>
        ''' daData and aData go to the service unchanged. Nothing here checks that daData is not
        ''' after aData, and a Date holding a time of day, such as 17:30, is sent with that time.
        ''' </summary>
        Public Function ListaOrdini(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Data.DataTable Implements PrinevikService.PrinevikServiceSoap.ListaOrdini
            Return MyBase.Channel.ListaOrdini(userid, password, daData, aData)
        End Function
        
        Public Function ListaOrdiniAsync(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PrinevikService.PrinevikServiceSoap.ListaOrdiniAsync
            Return MyBase.Channel.ListaOrdiniAsync(userid, password, daData, aData)
        End Function
        
        ''' <summary>
        ''' Same four arguments as ListaOrdini, forwarded in the same order; the same rules about
        ''' the dates apply.
        ''' </summary>
        Public Function ListaOrdiniRighe(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Data.DataTable Implements PrinevikService.PrinevikServiceSoap.ListaOrdiniRighe
            Return MyBase.Channel.ListaOrdiniRighe(userid, password, daData, aData)
        End Function
        
        Public Function ListaOrdiniRigheAsync(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PrinevikService.PrinevikServiceSoap.ListaOrdiniRigheAsync
            Return MyBase.Channel.ListaOrdiniRigheAsync(userid, password, daData, aData)
        End Function
        
        ''' <summary>
        ''' Same argument shape and forwarding as ListaOrdini. The date range is not checked on this
        ''' side either.
        ''' </summary>
        Public Function ListaSpedizioni(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Data.DataTable Implements PrinevikService.PrinevikServiceSoap.ListaSpedizioni
            Return MyBase.Channel.ListaSpedizioni(userid, password, daData, aData)
        End Function
        
        Public Function ListaSpedizioniAsync(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PrinevikService.PrinevikServiceSoap.ListaSpedizioniAsync
            Return MyBase.Channel.ListaSpedizioniAsync(userid, password, daData, aData)
        End Function
        
        Public Function ListaSpedizioniRighe(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Data.DataTable Implements PrinevikService.PrinevikServiceSoap.ListaSpedizioniRighe
            Return MyBase.Channel.ListaSpedizioniRighe(userid, password, daData, aData)
        End Function
        
        Public Function ListaSpedizioniRigheAsync(ByVal userid As String, ByVal password As String, ByVal daData As Date, ByVal aData As Date) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements PrinevikService.PrinevikServiceSoap.ListaSpedizioniRigheAsync
            Return MyBase.Channel.ListaSpedizioniRigheAsync(userid, password, daData, aData)
        End Function
        
        ''' <summary>
        ''' Takes a user name and codCf and returns a ClienteInfo. The Backup form has the same
        ''' signature and goes to its own operation.
        ''' </summary>
        Public Function GetClienteBackup(ByVal userName As String, ByVal codCf As String) As PrinevikService.ClienteInfo Implements PrinevikService.PrinevikServiceSoap.GetClienteBackup
            Return MyBase.Channel.GetClienteBackup(userName, codCf)
        End Function
        
        Public Function GetClienteBackupAsync(ByVal userName As String, ByVal codCf As String) As System.Threading.Tasks.Task(Of PrinevikService.ClienteInfo) Implements PrinevikService.PrinevikServiceSoap.GetClienteBackupAsync
            Return MyBase.Channel.GetClienteBackupAsync(userName, codCf)
        End Function
        
        Public Function GetCliente(ByVal userName As String, ByVal codCf As String) As PrinevikService.ClienteInfo Implements PrinevikService.PrinevikServiceSoap.GetCliente
            Return MyBase.Channel.GetCliente(userName, codCf)
        End Function
        
        Public Function GetClienteAsync(ByVal userName As String, ByVal codCf As String) As System.Threading.Tasks.Task(Of PrinevikService.ClienteInfo) Implements PrinevikService.PrinevikServiceSoap.GetClienteAsync
            Return MyBase.Channel.GetClienteAsync(userName, codCf)
        End Function
        
        ''' <summary>
        ''' Returns a single String, not a DataTable, and this class does no parsing of its
        ''' contents.
        ''' </summary>
        Public Function ListaZoneAgente(ByVal username As String) As String Implements PrinevikService.PrinevikServiceSoap.ListaZoneAgente
            Return MyBase.Channel.ListaZoneAgente(username)
        End Function
        
        Public Function ListaZoneAgenteAsync(ByVal username As String) As System.Threading.Tasks.Task(Of String) Implements PrinevikService.PrinevikServiceSoap.ListaZoneAgenteAsync
            Return MyBase.Channel.ListaZoneAgenteAsync(username)
        End Function
        
        ''' <summary>
        ''' Unlike the NuovoOrdine calls, the delivery date, internal notes and order number are
        ''' given once for the whole order, the lines are RigaOrdineCliente items, and the
        ''' credentials travel in the same call. All six arguments are forwarded in this order, and
        ''' righeInput is not checked for Nothing or emptiness.
        ''' </summary>
        Public Function Nuovo_Ordine_Cliente(ByVal Username As String, ByVal Password As String, ByVal Data_consegna As Date, ByVal Note_Interne As String, ByVal Num_Ordine_Cliente As String, ByVal righeInput() As PrinevikService.RigaOrdineCliente) As PrinevikService.MessageInfo Implements PrinevikService.PrinevikServiceSoap.Nuovo_Ordine_Cliente
            Return MyBase.Channel.Nuovo_Ordine_Cliente(Username, Password, Data_consegna, Note_Interne, Num_Ordine_Cliente, righeInput)
        End Function
        
        ''' <summary>
        ''' Same six arguments as Nuovo_Ordine_Cliente. The returned Task completes with the
        ''' MessageInfo, or faults with the exception the call raised.
        ''' </summary>
        Public Function Nuovo_Ordine_ClienteAsync(ByVal Username As String, ByVal Password As String, ByVal Data_consegna As Date, ByVal Note_Interne As String, ByVal Num_Ordine_Cliente As String, ByVal righeInput() As PrinevikService.RigaOrdineCliente) As System.Threading.Tasks.Task(Of PrinevikService.MessageInfo) Implements PrinevikService.PrinevikServiceSoap.Nuovo_Ordine_ClienteAsync
            Return MyBase.Channel.Nuovo_Ordine_ClienteAsync(Username, Password, Data_consegna, Note_Interne, Num_Ordine_Cliente, righeInput)
        End Function
    End Class
End Namespace
