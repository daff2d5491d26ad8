Public Class TemplateForm20
    ''' <summary>
    ''' Set True by any watched change; setting HasChanged resets it.
    ''' </summary>
    Protected _hasChanged As Boolean = False

    ''' <summary>
    ''' True once a watched control has changed; a form that saves its changes sets it back to False.
    ''' </summary>
    Protected Property HasChanged As Boolean
        Get
            Return _hasChanged
        End Get
        Set(value As Boolean)
            _hasChanged = value
        End Set
    End Property

    ''' <summary>
    ''' Values set before this call don't mark the form; calling it twice attaches each handler
    ''' twice.
    ''' </summary>
    Protected Sub SetChangeWatch()
        For Each ctlX As Control In MyBase.Controls
            SetChange(ctlX)
        Next
    End Sub

    Protected Sub SetChange(ByVal ctlX As Control)
        For Each obj As Object In ctlX.Controls
            SetChange(obj)
        Next

        If TypeOf ctlX Is DevExpress.XtraEditors.CheckEdit Then
            AddHandler DirectCast(ctlX, DevExpress.XtraEditors.CheckEdit).CheckedChanged, AddressOf Modificato
        End If

        ' Exact type-name match, so subclasses are not watched, unlike the TypeOf check for
        ' CheckEdit.
        Select Case ctlX.GetType.Name
            Case "TextBox"
                AddHandler ctlX.TextChanged, AddressOf Modificato
            Case "ComboBox"
                AddHandler DirectCast(ctlX, ComboBox).SelectedIndexChanged, AddressOf Modificato
        End Select
    End Sub

    Private Sub Modificato(ByVal sender As Object, ByVal e As EventArgs)
        _hasChanged = True

    End Sub
End Class
