''' <summary>Waiting on the user interface of the program while it works in the background.</summary>
Friend Module Ui
    ''' <summary>Pumps the message loop until done() holds; fails after the given seconds.</summary>
    Public Sub Attendi(done As Func(Of Boolean), Optional seconds As Integer = 30)
        Dim limit = Now.AddSeconds(seconds)
        While Not done()
            If Now > limit Then Throw New TimeoutException("the program did not finish in time")
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a button or link as the user would: its tab page is brought to the front first.</summary>
    Public Sub Premi(control As Control)
        Dim parent = control.Parent
        While parent IsNot Nothing
            Dim page = TryCast(parent, TabPage)
            If page IsNot Nothing Then DirectCast(page.Parent, TabControl).SelectedTab = page
            parent = parent.Parent
        End While
        Dim link = TryCast(control, LinkLabel)
        If link Is Nothing Then
            DirectCast(control, Button).PerformClick()
        Else
            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        End If
    End Sub

    Public ReadOnly Property Impostazioni As Global.Prinevik.My.MySettings
        Get
            Return Global.Prinevik.My.MySettings.Default
        End Get
    End Property

    Public Sub Utente(tipo As String, codice As String, password As String)
        Impostazioni.TipoUtente = tipo
        Impostazioni.utente = codice
        Impostazioni.password = password
    End Sub
End Module
