''' <summary>
''' Every member is Shared, so callers use the class directly and never create an instance.
''' </summary>
Public NotInheritable Class MsgBoxManager

    'le costanti indicano per ogni tipo di messaggio il titolo della MsgBox
    '(Titolo), il testo (Messaggio), I pulsanti da mostrare (Pulsanti), e
    '2 icone diverse (IconaHelp, IconaNoHelp), nel caso venga impostata o meno
    'la visualizzazione del pulsante di aiuto

    Public Const MSGBOX_PROCFAIL_CAP As String = "Attenzione"
    Public Const MSGBOX_PROCFAIL_MSG As String = "Procedura non conclusa correttamente."
    Public Const MSGBOX_PROCFAIL_BTN As System.Windows.Forms.MessageBoxButtons = MessageBoxButtons.OK
    Public Const MSGBOX_PROCFAIL_ICO As System.Windows.Forms.MessageBoxIcon = MessageBoxIcon.Exclamation

    Public Const MSGBOX_MISSDATA_CAP As String = "Attenzione"
    Public Const MSGBOX_MISSDATA_MSG As String = "Mancano dati obbligatori o ci sono valori non corretti."
    Public Const MSGBOX_MISSDATA_BTN As System.Windows.Forms.MessageBoxButtons = MessageBoxButtons.OK
    Public Const MSGBOX_MISSDATA_ICO As System.Windows.Forms.MessageBoxIcon = MessageBoxIcon.Exclamation

    Public Const MSGBOX_SAVEDATA_CAP As String = "Domanda"
    Public Const MSGBOX_SAVEDATA_MSG As String = "Vuoi salvare le modifiche ?"
    Public Const MSGBOX_SAVEDATA_BTN As System.Windows.Forms.MessageBoxButtons = MessageBoxButtons.YesNoCancel
    Public Const MSGBOX_SAVEDATA_ICO As System.Windows.Forms.MessageBoxIcon = MessageBoxIcon.Question

    Public Const MSGBOX_PROCOK_CAP As String = "Conferma"
    Public Const MSGBOX_PROCOK_MSG As String = "Procedura eseguita correttamente."
    Public Const MSGBOX_PROCOK_BTN As System.Windows.Forms.MessageBoxButtons = MessageBoxButtons.OK
    Public Const MSGBOX_PROCOK_ICO As System.Windows.Forms.MessageBoxIcon = MessageBoxIcon.Asterisk

    Public Const MSGBOX_DELDATA_CAP As String = "Domanda"
    Public Const MSGBOX_DELDATA_MSG As String = "Confermi la cancellazione "
    Public Const MSGBOX_DELDATA_BTN As System.Windows.Forms.MessageBoxButtons = MessageBoxButtons.YesNo
    Public Const MSGBOX_DELDATA_ICO As System.Windows.Forms.MessageBoxIcon = MessageBoxIcon.Question

    Public Const MSGBOX_EXITAPP_CAP As String = "Domanda"
    Public Const MSGBOX_EXITAPP_MSG As String = "Confermi l'uscita dal programma ?"
    Public Const MSGBOX_EXITAPP_BTN As System.Windows.Forms.MessageBoxButtons = MessageBoxButtons.YesNo
    Public Const MSGBOX_EXITAPP_ICO As System.Windows.Forms.MessageBoxIcon = MessageBoxIcon.Question

    Public Const MSGBOX_CUSTOM_CAP As String = "Informazione"
    Public Const MSGBOX_CUSTOM_MSG As String = ""

    Public Const MSGBOX_EXCEPTION_CAP As String = "Informazioni sull'errore"
    Public Const MSGBOX_EXCEPTION_BTN As System.Windows.Forms.MessageBoxButtons = MessageBoxButtons.OK
    Public Const MSGBOX_EXCEPTION_ICO As System.Windows.Forms.MessageBoxIcon = MessageBoxIcon.Asterisk

    'enumeraz. dei sopraelencati tipi di messaggi che
    'possono essere mostrati all'utente
    Public Enum msgToShow
        ''' <summary>
        ''' The values are set explicitly, so reordering the members does not change the numbers
        ''' that callers may store or compare.
        ''' </summary>
        ProcFail = 0
        MissData = 1
        SaveData = 2
        ProcOK = 3
        Custom = 4
        DeleteData = 5
        ExitApp = 6
    End Enum

    ''' <summary>
    ''' Only SaveData, DeleteData, ProcOK and ExitApp return the user's choice. ProcFail and
    ''' MissData show an OK box, but the function returns the default DialogResult.None. Custom
    ''' shows nothing, because no case handles it here.
    ''' </summary>
    Public Shared Function ShowMessage(ByVal Messaggio As msgToShow) As System.Windows.Forms.DialogResult

        Select Case Messaggio

                'msgbox con sola notifica all'utente
            Case msgToShow.ProcFail 'procedura non conclusa
                'creazione msgbox personalizz. e mostramento all'utente
                MessageBox.Show(MSGBOX_PROCFAIL_MSG, MSGBOX_PROCFAIL_CAP, _
                                MSGBOX_PROCFAIL_BTN, MSGBOX_PROCFAIL_ICO)
            Case msgToShow.MissData  'dati mancanti e/o inseriti in modo errato
                'creazione msgbox personalizz. e mostramento all'utente
                MessageBox.Show(MSGBOX_MISSDATA_MSG, MSGBOX_MISSDATA_CAP, _
                                MSGBOX_MISSDATA_BTN, MSGBOX_MISSDATA_ICO)
            Case msgToShow.SaveData 'vuoi salvare le modifiche ?
                'creazione msgbox personalizz. e mostramento all'utente
                Return MessageBox.Show(MSGBOX_SAVEDATA_MSG, _
                    MSGBOX_SAVEDATA_CAP, MSGBOX_SAVEDATA_BTN, MSGBOX_SAVEDATA_ICO)
            Case msgToShow.DeleteData 'confermi la rimozione ?
                'creazione msgbox personalizz. e mostramento all'utente
                Return MessageBox.Show(MSGBOX_DELDATA_MSG & " ?", _
                    MSGBOX_DELDATA_CAP, MSGBOX_DELDATA_BTN, MSGBOX_DELDATA_ICO)
            Case msgToShow.ProcOK ' procedura andata a buon fine
                'creazione msgbox personalizz. e mostramento all'utente
                Return MessageBox.Show(MSGBOX_PROCOK_MSG, MSGBOX_PROCOK_CAP, _
                                MSGBOX_PROCOK_BTN, MSGBOX_PROCOK_ICO)
            Case msgToShow.ExitApp 'uscire dal programma ?
                'creazione msgbox personalizz. e mostramento all'utente
                Return MessageBox.Show(MSGBOX_EXITAPP_MSG, _
                    MSGBOX_EXITAPP_CAP, MSGBOX_EXITAPP_BTN, MSGBOX_EXITAPP_ICO)

        End Select

    End Function

    ''' <summary>
    ''' Only DeleteData is handled. Nota goes between the base text and the question mark, so Nota
    ''' "del cliente" gives "Confermi la cancellazione del cliente ?". Any other type shows nothing
    ''' and returns DialogResult.None.
    ''' </summary>
    Public Shared Function ShowMessage(ByVal Messaggio As msgToShow, _
                                ByVal Nota As String) As System.Windows.Forms.DialogResult

        Select Case Messaggio
            Case msgToShow.DeleteData

                Return MessageBox.Show(MSGBOX_DELDATA_MSG & Nota & " ?", _
                                          MSGBOX_DELDATA_CAP, _
                                          MSGBOX_DELDATA_BTN, MSGBOX_DELDATA_ICO)

        End Select
    End Function

    Public Shared Function ShowMessage(ByVal CustomMsg As String, _
                                    ByVal IconToShow As MessageBoxIcon, ByVal Pulsanti As MessageBoxButtons) _
                                    As System.Windows.Forms.DialogResult
        ' The caption is always "Informazione". This method takes the icon before the buttons,
        ' while MessageBox.Show takes the buttons before the icon.
        Return MessageBox.Show(CustomMsg, MSGBOX_CUSTOM_CAP, Pulsanti, IconToShow)
    End Function

    ''' <summary>
    ''' Shows the standard box for Messaggio first, then a second box with ex.ToString, which holds
    ''' the type, message and stack trace. ex must not be Nothing. The result of neither box is
    ''' returned, so callers get DialogResult.None.
    ''' </summary>
    Public Shared Function ShowMessage(ByVal Messaggio As msgToShow, ByVal ex As Exception) As System.Windows.Forms.DialogResult
        ShowMessage(Messaggio)
        MessageBox.Show(ex.ToString, MSGBOX_EXCEPTION_CAP, MSGBOX_EXCEPTION_BTN, MSGBOX_EXCEPTION_ICO)
    End Function

End Class
