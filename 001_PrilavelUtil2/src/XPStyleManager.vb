''' <summary>
''' FlatStyle.System lets the operating system draw the listed controls with its own style.
''' </summary>
Public NotInheritable Class XPStyleManager

    ''' <summary>
    ''' Only the form's direct children are looped here; deeper levels are reached through the
    ''' recursion in Make.
    ''' </summary>
    Public Shared Sub ApplicaXPStyle(ByVal frm As Form)
        'loop applicato ai controlli principali del form
        Dim ctlX As Control

        For Each ctlX In frm.Controls
            Make(ctlX)
        Next

    End Sub

    Public Shared Sub ApplicaXPStyle(ByVal UserCtl As Control)
        'loop applicato ai controlli del controllo utente
        Dim ctlX As Control

        For Each ctlX In UserCtl.Controls
            Make(ctlX)
        Next

    End Sub

    ''' <summary>
    ''' Children are handled before the control itself, so nested containers at any depth are
    ''' covered.
    ''' </summary>
    Private Shared Sub Make(ByVal ctlX As Control)

        ' loop per la ricerca dei controlli
        ' e applicazione della proprietà FlatStyle a System
        ' (disponibile in .Net 1.1)

        Dim ctlZ As Control

        'verifica se sono presenti Controlli al livello corrente
        For Each ctlZ In ctlX.Controls
            'ricorsione (richiamo l'applicaz. del metodo corrente
            'a tutti i controlli che sta contenendo
            Make(ctlZ)
        Next

        ' Matching on the exact type name skips subclasses, because a class derived from Button
        ' has a different Name.
        Select Case ctlX.GetType.Name 'si applica la conversione a secondo se il
            'ctrl appartiene a uno del tipo (NB è il tipo, non il nome del ctrl!)
        'presente di seguito

            Case "GroupBox"
                CType(ctlX, GroupBox).FlatStyle = FlatStyle.System
            Case "Button"
                CType(ctlX, Button).FlatStyle = FlatStyle.System
            Case "CheckBox"
                CType(ctlX, CheckBox).FlatStyle = FlatStyle.System
            Case "RadioButton"
                CType(ctlX, RadioButton).FlatStyle = FlatStyle.System

            Case "TabControl" 'per le pagine dei tabcontrol
                ' The FullName check limits this to the framework TabControl rather than any type
                ' with the same short name.
                If ctlX.GetType.FullName = "System.Windows.Forms.TabControl" Then
                    Dim ctlTabPage As TabPage
                    For Each ctlTabPage In CType(ctlX, TabControl).TabPages
                        ctlTabPage.BackColor = SystemColors.ControlLightLight
                    Next
                End If

        End Select

    End Sub

End Class
