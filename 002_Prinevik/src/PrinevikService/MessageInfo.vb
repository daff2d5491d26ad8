' Defines MessageInfo, a type mapped by XmlSerializer with an Integer Iderr, a String Msg and a
' Boolean Retval, written as elements in that order under the service's XML namespace. Each setter
' stores the value and raises PropertyChanged, even when the value has not changed.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace PrinevikService
''' <summary>
''' DesignerCategory "code" keeps Visual Studio from opening the class in a designer.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://service.example/"),  _
 System.SerializableAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class MessageInfo
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Unset fields serialize as their defaults: Iderr is 0 and Retval is False, while a Nothing
    ''' Msg is left out.
    ''' </summary>
    Private iderrField As Integer
    
    Private msgField As String
    
    Private retvalField As Boolean
    
    ''' <summary>
    ''' Once any member has an Order, XmlSerializer requires one on every element, so a new property
    ''' here needs an Order too or serializer setup fails.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Iderr() As Integer
        Get
            Return Me.iderrField
        End Get
        Set
            ' There is no equality check, so assigning the same number still notifies listeners.
            Me.iderrField = value
            Me.RaisePropertyChanged("Iderr")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Msg() As String
        Get
            Return Me.msgField
        End Get
        Set
            Me.msgField = value
            Me.RaisePropertyChanged("Msg")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Retval() As Boolean
        Get
            Return Me.retvalField
        End Get
        Set
            Me.retvalField = value
            Me.RaisePropertyChanged("Retval")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
