''' <summary>
''' Holds a reply's message text, error id and success flag. Outside code can create one only
''' through the three-argument constructor.
''' </summary>
Public Class MessageInfo
#Region "Constructors"

    Private Sub New()

    End Sub


    Public Sub New(ByVal messaggio As String, ByVal iderrore As Integer, esito As Boolean)
        Me.Msg = messaggio
        Me.Iderr = iderrore
        Me.Retval = esito
    End Sub


#End Region

#Region "Properties"

    Public Property Iderr() As Integer
    Public Property Msg() As String

    Public Property Retval As Boolean

#End Region

End Class
