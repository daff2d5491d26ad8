' Defines four data classes that XmlSerializer turns into XML elements and reads back from them,
' all in one shared XML namespace. Each class exposes read-write properties over private backing
' fields. Every setter stores the value and then raises PropertyChanged with the property's own
' name, so any listener sees each assignment, including those made while XmlSerializer fills a new
' instance. The classes share no state and call nothing outside themselves. The only ordering rule
' is the element sequence fixed by each property's Order value. Option Strict and Option Explicit
' turn implicit narrowing conversions and undeclared variables into compile errors across the
' file.
Option Strict On
Option Explicit On

Imports System

Namespace PrinevikService
    
    ''' <summary>
    ''' XmlTypeAttribute puts this type's elements in the shared namespace, and the XML type name
    ''' defaults to the class name, so renaming the class changes the schema the other side sees.
    ''' DebuggerStepThrough makes the debugger step over these accessors, so breakpoints inside them
    ''' are skipped when stepping. DesignerCategory("code") keeps the file opening in the code
    ''' editor rather than a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Public Class RigaOrdineCliente
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-type backing fields start as Nothing. XmlSerializer leaves out a string
        ''' element whose value is Nothing, and a missing element on input leaves the field as
        ''' Nothing.
        ''' </summary>
        Private cOD_ARTField As String
        
        Private dES_ARTField As String
        
        Private umField As String
        
        ''' <summary>
        ''' Decimal fields default to 0 and, being value types, are always written, so an unset
        ''' quantity or price reaches the XML as 0 rather than being left out.
        ''' </summary>
        Private qUANT_RIGAField As Decimal
        
        Private pREZZO_UNITARIOField As Decimal
        
        ''' <summary>
        ''' Order numbers run 0 to 4 here and fix the sequence in which the elements are written and
        ''' expected. XmlSerializer requires that, once one member of a class carries an Order,
        ''' every serialized public member does too, so any property added here needs its own Order
        ''' value or serialization fails with an InvalidOperationException.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property COD_ART() As String
            Get
                Return Me.cOD_ARTField
            End Get
            Set
                Me.cOD_ARTField = value
                ' No equality check comes first, so assigning the value the field already holds
                ' still raises the event. Setting COD_ART to the same string twice produces two
                ' notifications.
                Me.RaisePropertyChanged("COD_ART")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DES_ART() As String
            Get
                Return Me.dES_ARTField
            End Get
            Set
                Me.dES_ARTField = value
                Me.RaisePropertyChanged("DES_ART")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property UM() As String
            Get
                Return Me.umField
            End Get
            Set
                Me.umField = value
                Me.RaisePropertyChanged("UM")
            End Set
        End Property
        
        ''' <summary>
        ''' The element name is the property name exactly as spelled, case included. Renaming
        ''' QUANT_RIGA would rename the element and break exchange with anything expecting the old
        ''' name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property QUANT_RIGA() As Decimal
            Get
                Return Me.qUANT_RIGAField
            End Get
            Set
                Me.qUANT_RIGAField = value
                Me.RaisePropertyChanged("QUANT_RIGA")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property PREZZO_UNITARIO() As Decimal
            Get
                Return Me.pREZZO_UNITARIOField
            End Get
            Set
                Me.pREZZO_UNITARIOField = value
                Me.RaisePropertyChanged("PREZZO_UNITARIO")
            End Set
        End Property
        
        ''' <summary>
        ''' A single event serves every property, and listeners tell properties apart only by the
        ''' name string in the event arguments. That string must match the property name exactly for
        ''' data binding to refresh the right value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that a derived class can raise the same notification from its own members.
        ''' Every setter in this class funnels through here.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no null check is needed. For
            ' example, setting QUANT_RIGA to 5 on an object with one subscriber invokes that
            ' handler once, with sender Me and PropertyName "QUANT_RIGA".
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same pattern as the class above: XML type in the shared namespace, ordered elements and a
    ''' notifying setter on every property. Here there are 26 properties, numbered Order 0 through
    ''' 25.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Public Class ClienteInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The two Decimal fields carry 0 when unset and are always emitted. A reader cannot tell
        ''' an explicit 0 from a value never assigned.
        ''' </summary>
        Private fATT_ANNO_CORRENTEField As Decimal
        
        Private fATT_ANNO_PRECEDENTEField As Decimal
        
        Private pROVINCIA_DEST_MERCEField As String
        
        Private cOMUNE_DEST_MERCEField As String
        
        Private cAP_DEST_MERCEField As String
        
        Private iNDI_DEST_MERCEField As String
        
        Private nOTE_CONSEGNAField As String
        
        Private cOD_ZONAField As String
        
        ''' <summary>
        ''' Byte fields hold 0 to 255 and serialize as unsignedByte, so an incoming value outside
        ''' that range or one that is not an integer makes deserialization fail. The code gives no
        ''' meaning to particular values.
        ''' </summary>
        Private fLAG_NO_CONSField As Byte
        
        Private fLAG_NO_ORDINIField As Byte
        
        Private p_IVA_CFField As String
        
        Private e_MAIL_CFField As String
        
        Private fAX_CFField As String
        
        Private cAP_CFField As String
        
        Private iNDI_CFField As String
        
        Private cOD_CFField As String
        
        Private rAG_SOC_CFField As String
        
        Private rAG_SOC_CF_INTField As String
        
        Private cOMUNE_CFField As String
        
        Private dES_PAGAField As String
        
        Private dES_TIPO_PORTOField As String
        
        Private dES_TIPO_TRASField As String
        
        Private fLAG_IN_NOTAField As String
        
        Private pROVINCIA_CFField As String
        
        Private rAGSOC_VETTField As String
        
        Private tEL_CFField As String
        
        ''' <summary>
        ''' Order 0 puts FATT_ANNO_CORRENTE first in the element sequence. The string fields from
        ''' Order 2 onward follow in the numbered order, not in the order the backing fields are
        ''' declared.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property FATT_ANNO_CORRENTE() As Decimal
            Get
                Return Me.fATT_ANNO_CORRENTEField
            End Get
            Set
                Me.fATT_ANNO_CORRENTEField = value
                ' The event fires after the field is already updated, so a handler reading
                ' FATT_ANNO_CORRENTE inside the callback sees the new value.
                Me.RaisePropertyChanged("FATT_ANNO_CORRENTE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property FATT_ANNO_PRECEDENTE() As Decimal
            Get
                Return Me.fATT_ANNO_PRECEDENTEField
            End Get
            Set
                Me.fATT_ANNO_PRECEDENTEField = value
                Me.RaisePropertyChanged("FATT_ANNO_PRECEDENTE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property PROVINCIA_DEST_MERCE() As String
            Get
                Return Me.pROVINCIA_DEST_MERCEField
            End Get
            Set
                Me.pROVINCIA_DEST_MERCEField = value
                Me.RaisePropertyChanged("PROVINCIA_DEST_MERCE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property COMUNE_DEST_MERCE() As String
            Get
                Return Me.cOMUNE_DEST_MERCEField
            End Get
            Set
                Me.cOMUNE_DEST_MERCEField = value
                Me.RaisePropertyChanged("COMUNE_DEST_MERCE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CAP_DEST_MERCE() As String
            Get
                Return Me.cAP_DEST_MERCEField
            End Get
            Set
                Me.cAP_DEST_MERCEField = value
                Me.RaisePropertyChanged("CAP_DEST_MERCE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property INDI_DEST_MERCE() As String
            Get
                Return Me.iNDI_DEST_MERCEField
            End Get
            Set
                Me.iNDI_DEST_MERCEField = value
                Me.RaisePropertyChanged("INDI_DEST_MERCE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property NOTE_CONSEGNA() As String
            Get
                Return Me.nOTE_CONSEGNAField
            End Get
            Set
                Me.nOTE_CONSEGNAField = value
                Me.RaisePropertyChanged("NOTE_CONSEGNA")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property COD_ZONA() As String
            Get
                Return Me.cOD_ZONAField
            End Get
            Set
                Me.cOD_ZONAField = value
                Me.RaisePropertyChanged("COD_ZONA")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 8 and 9 place the two Byte properties between COD_ZONA and P_IVA_CF. Reordering
        ''' them means renumbering, because the Order value, not the source position, drives the XML
        ''' sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property FLAG_NO_CONS() As Byte
            Get
                Return Me.fLAG_NO_CONSField
            End Get
            Set
                Me.fLAG_NO_CONSField = value
                Me.RaisePropertyChanged("FLAG_NO_CONS")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property FLAG_NO_ORDINI() As Byte
            Get
                Return Me.fLAG_NO_ORDINIField
            End Get
            Set
                Me.fLAG_NO_ORDINIField = value
                Me.RaisePropertyChanged("FLAG_NO_ORDINI")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property P_IVA_CF() As String
            Get
                Return Me.p_IVA_CFField
            End Get
            Set
                Me.p_IVA_CFField = value
                Me.RaisePropertyChanged("P_IVA_CF")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property E_MAIL_CF() As String
            Get
                Return Me.e_MAIL_CFField
            End Get
            Set
                Me.e_MAIL_CFField = value
                Me.RaisePropertyChanged("E_MAIL_CF")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property FAX_CF() As String
            Get
                Return Me.fAX_CFField
            End Get
            Set
                Me.fAX_CFField = value
                Me.RaisePropertyChanged("FAX_CF")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property CAP_CF() As String
            Get
                Return Me.cAP_CFField
            End Get
            Set
                Me.cAP_CFField = value
                Me.RaisePropertyChanged("CAP_CF")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property INDI_CF() As String
            Get
                Return Me.iNDI_CFField
            End Get
            Set
                Me.iNDI_CFField = value
                Me.RaisePropertyChanged("INDI_CF")
            End Set
        End Property
        
        ''' <summary>
        ''' COD_CF sits at Order 15 here but at Order 1 in RigaOrdineTargetV4. Order is counted
        ''' within each class, so the same property name can take a different position in each type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property COD_CF() As String
            Get
                Return Me.cOD_CFField
            End Get
            Set
                Me.cOD_CFField = value
                Me.RaisePropertyChanged("COD_CF")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property RAG_SOC_CF() As String
            Get
                Return Me.rAG_SOC_CFField
            End Get
            Set
                Me.rAG_SOC_CFField = value
                Me.RaisePropertyChanged("RAG_SOC_CF")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property RAG_SOC_CF_INT() As String
            Get
                Return Me.rAG_SOC_CF_INTField
            End Get
            Set
                Me.rAG_SOC_CF_INTField = value
                Me.RaisePropertyChanged("RAG_SOC_CF_INT")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property COMUNE_CF() As String
            Get
                Return Me.cOMUNE_CFField
            End Get
            Set
                Me.cOMUNE_CFField = value
                Me.RaisePropertyChanged("COMUNE_CF")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property DES_PAGA() As String
            Get
                Return Me.dES_PAGAField
            End Get
            Set
                Me.dES_PAGAField = value
                Me.RaisePropertyChanged("DES_PAGA")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property DES_TIPO_PORTO() As String
            Get
                Return Me.dES_TIPO_PORTOField
            End Get
            Set
                Me.dES_TIPO_PORTOField = value
                Me.RaisePropertyChanged("DES_TIPO_PORTO")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property DES_TIPO_TRAS() As String
            Get
                Return Me.dES_TIPO_TRASField
            End Get
            Set
                Me.dES_TIPO_TRASField = value
                Me.RaisePropertyChanged("DES_TIPO_TRAS")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property FLAG_IN_NOTA() As String
            Get
                Return Me.fLAG_IN_NOTAField
            End Get
            Set
                Me.fLAG_IN_NOTAField = value
                Me.RaisePropertyChanged("FLAG_IN_NOTA")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
        Public Property PROVINCIA_CF() As String
            Get
                Return Me.pROVINCIA_CFField
            End Get
            Set
                Me.pROVINCIA_CFField = value
                Me.RaisePropertyChanged("PROVINCIA_CF")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
        Public Property RAGSOC_VETT() As String
            Get
                Return Me.rAGSOC_VETTField
            End Get
            Set
                Me.rAGSOC_VETTField = value
                Me.RaisePropertyChanged("RAGSOC_VETT")
            End Set
        End Property
        
        ''' <summary>
        ''' TEL_CF closes the sequence at Order 25. A new element added after it would take Order
        ''' 26.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=25)>  _
        Public Property TEL_CF() As String
            Get
                Return Me.tEL_CFField
            End Get
            Set
                Me.tEL_CFField = value
                Me.RaisePropertyChanged("TEL_CF")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own PropertyChanged event and raiser, so a handler attached to
        ''' one instance hears only that instance's changes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every one of the 26 setters above ends by calling this with its own property name
        ''' string, which must be kept in step with the property name when renaming.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds eight string properties, Order 0 through 7, all in the shared namespace. Unlike the
    ''' other classes, its property names use mixed case, and the XML element names follow that
    ''' casing exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Public Class Destinazione
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All eight fields are strings, so an instance that was never filled serializes to an
        ''' empty element for the type, because XmlSerializer writes no child element for a Nothing
        ''' string.
        ''' </summary>
        Private desDestMerceField As String
        
        Private indiDestMerceField As String
        
        Private capDestMerceField As String
        
        Private comuneDestMerceField As String
        
        Private provinciaDestMerceField As String
        
        Private telDestMerceField As String
        
        Private faxDestMerceField As String
        
        Private emailDestMerceField As String
        
        ''' <summary>
        ''' Order 0 makes DesDestMerce the first child element. The others follow up to
        ''' EmailDestMerce at Order 7.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DesDestMerce() As String
            Get
                Return Me.desDestMerceField
            End Get
            Set
                Me.desDestMerceField = value
                ' The name passed here uses the same mixed casing as the property, which binding
                ' requires for the notification to match.
                Me.RaisePropertyChanged("DesDestMerce")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IndiDestMerce() As String
            Get
                Return Me.indiDestMerceField
            End Get
            Set
                Me.indiDestMerceField = value
                Me.RaisePropertyChanged("IndiDestMerce")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CapDestMerce() As String
            Get
                Return Me.capDestMerceField
            End Get
            Set
                Me.capDestMerceField = value
                Me.RaisePropertyChanged("CapDestMerce")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ComuneDestMerce() As String
            Get
                Return Me.comuneDestMerceField
            End Get
            Set
                Me.comuneDestMerceField = value
                Me.RaisePropertyChanged("ComuneDestMerce")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ProvinciaDestMerce() As String
            Get
                Return Me.provinciaDestMerceField
            End Get
            Set
                Me.provinciaDestMerceField = value
                Me.RaisePropertyChanged("ProvinciaDestMerce")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property TelDestMerce() As String
            Get
                Return Me.telDestMerceField
            End Get
            Set
                Me.telDestMerceField = value
                Me.RaisePropertyChanged("TelDestMerce")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property FaxDestMerce() As String
            Get
                Return Me.faxDestMerceField
            End Get
            Set
                Me.faxDestMerceField = value
                Me.RaisePropertyChanged("FaxDestMerce")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property EmailDestMerce() As String
            Get
                Return Me.emailDestMerceField
            End Get
            Set
                Me.emailDestMerceField = value
                Me.RaisePropertyChanged("EmailDestMerce")
            End Set
        End Property
        
        ''' <summary>
        ''' The event field is per instance. Copying property values from one Destinazione to
        ''' another raises events only on the target, one per assigned property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent is a no-op without subscribers, so objects built by XmlSerializer raise
        ''' nothing until a handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds 16 properties, Order 0 through 15, mixing strings, two Date values, a Decimal and an
    ''' Integer. Same namespace, attributes and notifying setters as the other classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.bridevik.com/")>  _
    Public Class RigaOrdineTargetV4
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private cOD_ARTField As String
        
        Private cOD_CFField As String
        
        ''' <summary>
        ''' Date fields default to Date.MinValue when never assigned, and XmlSerializer writes them
        ''' as xs:dateTime. An unset date therefore still appears in the XML with that minimum value
        ''' rather than being left out.
        ''' </summary>
        Private dATA_CONSEGNAField As Date
        
        Private dATA_ORDINE_CLIENTEField As Date
        
        Private qUANT_RIGAField As Decimal
        
        ''' <summary>
        ''' An Integer serializes as xs:int, so an incoming value with a fractional part or beyond
        ''' the Int32 range fails deserialization instead of being rounded.
        ''' </summary>
        Private sCONTOField As Integer
        
        Private nUMDESTINAZIONEField As String
        
        Private dESCRIZIONEDESTINAZIONEMERCEField As String
        
        Private dESTINAZIONEMERCEINDIRIZZOField As String
        
        Private dESTINAZIONEMERCECAPField As String
        
        Private dESTINAZIONEMERCECOMUNEField As String
        
        Private dESTINAZIONEMERCEPROVINCIAField As String
        
        Private rIFERIMENTO_DEST_MERCEField As String
        
        Private rIFERIMENTOField As String
        
        Private nOTE_INTField As String
        
        Private nUM_ORDINE_CLIENTEField As String
        
        ''' <summary>
        ''' COD_ART is again Order 0, as in RigaOrdineCliente, but the elements that follow differ,
        ''' so the two classes are not interchangeable on the wire.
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
        
        ''' <summary>
        ''' DATA_CONSEGNA (Order 2) precedes DATA_ORDINE_CLIENTE (Order 3) in the XML regardless of
        ''' which date is set first in code.
        ''' </summary>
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
        ''' SCONTO sits at Order 5, between QUANT_RIGA and NUMDESTINAZIONE. The property takes any
        ''' Int32 value with no range check before it is stored.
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
        
        ''' <summary>
        ''' Unlike the value-type properties above it, NUMDESTINAZIONE is a string, so leaving it
        ''' Nothing drops the element from the output instead of writing a default.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property NUMDESTINAZIONE() As String
            Get
                Return Me.nUMDESTINAZIONEField
            End Get
            Set
                Me.nUMDESTINAZIONEField = value
                Me.RaisePropertyChanged("NUMDESTINAZIONE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property DESCRIZIONEDESTINAZIONEMERCE() As String
            Get
                Return Me.dESCRIZIONEDESTINAZIONEMERCEField
            End Get
            Set
                Me.dESCRIZIONEDESTINAZIONEMERCEField = value
                Me.RaisePropertyChanged("DESCRIZIONEDESTINAZIONEMERCE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property DESTINAZIONEMERCEINDIRIZZO() As String
            Get
                Return Me.dESTINAZIONEMERCEINDIRIZZOField
            End Get
            Set
                Me.dESTINAZIONEMERCEINDIRIZZOField = value
                Me.RaisePropertyChanged("DESTINAZIONEMERCEINDIRIZZO")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property DESTINAZIONEMERCECAP() As String
            Get
                Return Me.dESTINAZIONEMERCECAPField
            End Get
            Set
                Me.dESTINAZIONEMERCECAPField = value
                Me.RaisePropertyChanged("DESTINAZIONEMERCECAP")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property DESTINAZIONEMERCECOMUNE() As String
            Get
                Return Me.dESTINAZIONEMERCECOMUNEField
            End Get
            Set
                Me.dESTINAZIONEMERCECOMUNEField = value
                Me.RaisePropertyChanged("DESTINAZIONEMERCECOMUNE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property DESTINAZIONEMERCEPROVINCIA() As String
            Get
                Return Me.dESTINAZIONEMERCEPROVINCIAField
            End Get
            Set
                Me.dESTINAZIONEMERCEPROVINCIAField = value
                Me.RaisePropertyChanged("DESTINAZIONEMERCEPROVINCIA")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property RIFERIMENTO_DEST_MERCE() As String
            Get
                Return Me.rIFERIMENTO_DEST_MERCEField
            End Get
            Set
                Me.rIFERIMENTO_DEST_MERCEField = value
                Me.RaisePropertyChanged("RIFERIMENTO_DEST_MERCE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property RIFERIMENTO() As String
            Get
                Return Me.rIFERIMENTOField
            End Get
            Set
                Me.rIFERIMENTOField = value
                Me.RaisePropertyChanged("RIFERIMENTO")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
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
        ''' NUM_ORDINE_CLIENTE closes the sequence at Order 15. A property appended after it must
        ''' use Order 16 to keep the numbering consistent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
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
        ''' This event is raised once per setter call, so filling all 16 properties fires 16
        ''' notifications, each naming its property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by the 16 setters of this class only. Changing the argument string in one setter
        ''' would make listeners see a name that no longer matches a property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
