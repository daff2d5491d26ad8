Public Class frmTemplate
    Protected _changed As Boolean = False

    Public Sub New()
        ' Chiamata necessaria per la finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
    End Sub

    ''' <summary>
    ''' Call this after the controls are filled, because programmatic text or selection changes also
    ''' raise these events and set _changed.
    ''' </summary>
    Protected Sub SetChangeWatch()
        For Each ctl As Control In Me.Controls
            SetChange(ctl)
        Next
    End Sub

    Protected Sub SetChange(ByVal ctlX As Control)
        For Each ctl As Control In ctlX.Controls
            SetChange(ctl)
        Next

        ' Only exact type names match, so subclasses of TextBox or ComboBox are not watched.
        Select Case ctlX.GetType.Name
            Case "TextBox"
                AddHandler ctlX.TextChanged, AddressOf Modificato
            Case "ComboBox"
                AddHandler CType(ctlX, ComboBox).SelectedIndexChanged, AddressOf Modificato


        End Select
    End Sub

    Private Sub Modificato(ByVal sender As Object, ByVal e As System.EventArgs)
        _changed = True
    End Sub
End Class
