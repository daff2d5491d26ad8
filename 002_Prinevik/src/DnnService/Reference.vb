' Defines two data contracts used with DnnService: MessageInfo, a reply carrying Iderr, Retval and
' an optional Msg, and EmailMessageDto, an outgoing e-mail with attachments and recipient lists.
' Both serialise through the data-contract serializer and keep unknown incoming members in
' ExtensionData, so those members survive a round trip. Each setter raises PropertyChanged only
' when the stored value actually changes. Value-typed properties are compared with Equals and
' reference-typed ones with ReferenceEquals.
Namespace DnnService

    ''' <summary>
    ''' Iderr and Retval are marked IsRequired, so deserialising a message that lacks either one
    ''' fails. Msg is optional and is left out of the output when it is Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="MessageInfo", [Namespace]:="http://www.bridevik.com/"), _
     System.SerializableAttribute()> _
    Public Class MessageInfo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Excluded from binary serialisation; it only holds members that the data-contract
        ''' serializer read but had no property for.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        Private IderrField As Integer

        ''' <summary>
        ''' OptionalField lets binary-serialised payloads that lack Msg still deserialise.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private MsgField As String

        Private RetvalField As Boolean

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' IsRequired makes the serializer always write this element, even when it is 0, and throw
        ''' on reading a message that lacks it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> _
        Public Property Iderr() As Integer
            Get
                Return Me.IderrField
            End Get
            Set(ByVal value As Integer)
                ' Notifies only on a real change, so repeated identical assignments raise no
                ' event.
                If (Me.IderrField.Equals(value) <> True) Then
                    Me.IderrField = value
                    Me.RaisePropertyChanged("Iderr")
                End If
            End Set
        End Property

        ''' <summary>
        ''' EmitDefaultValue False drops the element from the output while Msg is Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False)> _
        Public Property Msg() As String
            Get
                Return Me.MsgField
            End Get
            Set(ByVal value As String)
                ' Compares with ReferenceEquals, not string equality, so an equal string held in a
                ' different instance is still stored and still raises the event.
                If (Object.ReferenceEquals(Me.MsgField, value) <> True) Then
                    Me.MsgField = value
                    Me.RaisePropertyChanged("Msg")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True)> _
        Public Property Retval() As Boolean
            Get
                Return Me.RetvalField
            End Get
            Set(ByVal value As Boolean)
                If (Me.RetvalField.Equals(value) <> True) Then
                    Me.RetvalField = value
                    Me.RaisePropertyChanged("Retval")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' VB's RaiseEvent does nothing when no handler is subscribed, so this needs no null check.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Every member is optional and is omitted when Nothing. Allegati and Subject have no Order, so
    ''' the serializer writes them first in alphabetical order. Body, From, To and Cc follow by
    ''' their Order values 2 to 5.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="EmailMessageDto", [Namespace]:="http://www.bridevik.com/"), _
     System.SerializableAttribute()> _
    Public Class EmailMessageDto
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' An array of AllegatoDto. The setter compares by reference, so replacing an element
        ''' inside the same array raises no PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private AllegatiField() As AllegatoDto

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private SubjectField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private BodyField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private FromField As String

        ''' <summary>
        ''' To and Cc use the ArrayOfString type rather than a plain string array.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ToField As ArrayOfString

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private CcField As ArrayOfString

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False)> _
        Public Property Allegati() As AllegatoDto()
            Get
                Return Me.AllegatiField
            End Get
            Set(ByVal value As AllegatoDto())
                ' Assigning the same array instance again is a no-op: nothing is stored and no
                ' event is raised.
                If (Object.ReferenceEquals(Me.AllegatiField, value) <> True) Then
                    Me.AllegatiField = value
                    Me.RaisePropertyChanged("Allegati")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False)> _
        Public Property Subject() As String
            Get
                Return Me.SubjectField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.SubjectField, value) <> True) Then
                    Me.SubjectField = value
                    Me.RaisePropertyChanged("Subject")
                End If
            End Set
        End Property

        ''' <summary>
        ''' With Order 2 this is written after the unordered Allegati and Subject. The data-contract
        ''' serializer also expects elements in this sequence when reading.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=2)> _
        Public Property Body() As String
            Get
                Return Me.BodyField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.BodyField, value) <> True) Then
                    Me.BodyField = value
                    Me.RaisePropertyChanged("Body")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)> _
        Public Property From() As String
            Get
                Return Me.FromField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.FromField, value) <> True) Then
                    Me.FromField = value
                    Me.RaisePropertyChanged("From")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The brackets escape the VB keyword To; the member and the event name stay "To".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=4)> _
        Public Property [To]() As ArrayOfString
            Get
                Return Me.ToField
            End Get
            Set(ByVal value As ArrayOfString)
                If (Object.ReferenceEquals(Me.ToField, value) <> True) Then
                    Me.ToField = value
                    Me.RaisePropertyChanged("To")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=5)> _
        Public Property Cc() As ArrayOfString
            Get
                Return Me.CcField
            End Get
            Set(ByVal value As ArrayOfString)
                If (Object.ReferenceEquals(Me.CcField, value) <> True) Then
                    Me.CcField = value
                    Me.RaisePropertyChanged("Cc")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event and RaisePropertyChanged helper, because they share no
        ''' base type beyond Object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
