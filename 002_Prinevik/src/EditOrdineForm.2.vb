Partial Class EditOrdineForm
    Inherits Prinevik.TemplateForm20

    ''' <summary>
    ''' The setter only stores the value. It does no validation, so zero and negative values are
    ''' kept as given. Assigning it does not by itself reload or refresh anything the form already
    ''' shows.
    ''' </summary>
    Public Property IdOrdine As Int32
        Get
            Return _idOrdine
        End Get
        Set(value As Int32)
            _idOrdine = value
        End Set
    End Property

    Public Sub LoadOrdine()
    End Sub

End Class
