''' <summary>
''' Describes one destination address of a client and works out which destination counts as the
''' default by asking DestinazioneService for the client's list by COD_CF. The sentinel codes
''' separate the default destination (NUMDEST -1) and a newly entered one (NUMDEST 0) from coded
''' destinations. StampaOrdineInfo relies on these codes when it chooses the destination text to
''' print.
''' </summary>
Public Class DestinazioneInfo

    Public Property DESTINAZIONEALTERNATIVA_RIFDESTMERCE As String


    ''' <summary>
    ''' These are the labels and codes for the two pseudo-destinations. A DestinazioneInfo created
    ''' with New has NUMDEST 0, equal to CODICE_DEST_NUOVA_INT, until something assigns it.
    ''' </summary>
    Public Const DESC_DEST_PREDEFINITA As String = "------- PREDEFINITA -------"
    Public Const DESC_DEST_NUOVA As String = "------- NUOVA -------------"
    Public Const CODICE_DEST_PREDEFINITA_STRING As String = "-1"
    Public Const CODICE_DEST_PREDEFINITA_INT As Integer = -1
    Public Const CODICE_DEST_NUOVA_STRING_PER_TARGET As String = "N"
    Public Const CODICE_DEST_NUOVA_STRING As String = "0"
    Public Const CODICE_DEST_NUOVA_INT As Integer = 0

    ''' <summary>
    ''' Returns the entry flagged DESTDEFAULT = 1 when the service list has one. Otherwise, whether
    ''' the list is empty or just lacks the flag, it builds a destination from the client's own *_CF
    ''' name and address, with NUMDEST -1 and DESTDEFAULT 0.
    ''' </summary>
    Public Shared Function GetDestinazionePredefinita(objcliente As ClienteInfo) As DestinazioneInfo

        Dim DestinazionePredefinita As New DestinazioneInfo

        Dim ListaDestinazioni As List(Of DestinazioneInfo) = DestinazioneService.GetDestinazioni(objcliente.COD_CF)
        If ListaDestinazioni.Count > 0 Then


            ' When several entries carry DESTDEFAULT = 1, FirstOrDefault takes the first one. When
            ' none do, it returns Nothing, and the check below handles that case.
            DestinazionePredefinita = ListaDestinazioni.Where(Function(x) x.DESTDEFAULT = 1).FirstOrDefault

            If DestinazionePredefinita Is Nothing Then
                DestinazionePredefinita = New DestinazioneInfo
                DestinazionePredefinita.NUMDEST = CODICE_DEST_PREDEFINITA_INT
                DestinazionePredefinita.DESCRIZIONE = objcliente.RAG_SOC_CF
                DestinazionePredefinita.INDIRIZZO = objcliente.INDI_CF
                DestinazionePredefinita.CAP = objcliente.CAP_CF
                DestinazionePredefinita.COMUNE = objcliente.COMUNE_CF
                DestinazionePredefinita.PROVINCIA = objcliente.PROVINCIA_CF
            End If


        Else

            DestinazionePredefinita = New DestinazioneInfo
            DestinazionePredefinita.NUMDEST = CODICE_DEST_PREDEFINITA_INT
            DestinazionePredefinita.DESCRIZIONE = objcliente.RAG_SOC_CF
            DestinazionePredefinita.INDIRIZZO = objcliente.INDI_CF
            DestinazionePredefinita.CAP = objcliente.CAP_CF
            DestinazionePredefinita.COMUNE = objcliente.COMUNE_CF
            DestinazionePredefinita.PROVINCIA = objcliente.PROVINCIA_CF

        End If

        Return DestinazionePredefinita

    End Function
    ''' <summary>
    ''' Queries the service again instead of reusing an earlier result. Returns True only when a
    ''' DESTDEFAULT = 1 entry exists, so an empty list gives False.
    ''' </summary>
    Public Shared Function SeDestinazionePredefinitaCodificataInDestAlternative(objcliente As ClienteInfo) As Boolean

        Dim DestinazionePredefinita As Boolean = False
        Dim ListaDestinazioni As List(Of DestinazioneInfo) = DestinazioneService.GetDestinazioni(objcliente.COD_CF)
        If ListaDestinazioni.Count > 0 Then

            If ListaDestinazioni.Where(Function(x) x.DESTDEFAULT = 1).FirstOrDefault IsNot Nothing Then
                DestinazionePredefinita = True
            Else
                DestinazionePredefinita = False
            End If

        Else
            DestinazionePredefinita = False
        End If

        Return DestinazionePredefinita
    End Function

    Public Property COD_CF As String
    Public Property CODZONA As String
    Public Property NUMDEST As Integer
    ''' <summary>
    ''' DESCRIZIONE "D", INDIRIZZO "I", CAP "C", COMUNE "M" and PROVINCIA "P" give "D, I (C) M (P)";
    ''' VB string concatenation turns unset parts into empty text.
    ''' </summary>
    Public ReadOnly Property DESCRIZIONE_COMPLETA As String
        Get
            Return _DESCRIZIONE + ", " + _INDIRIZZO + " (" + CAP + ") " + _COMUNE + " (" + _PROVINCIA + ")"
        End Get
    End Property
    Public Property DESCRIZIONE As String
    Public Property INDIRIZZO As String
    Public Property COMUNE As String
    Public Property CAP As String
    Public Property PROVINCIA As String
    Public Property DESTDEFAULT As Integer


End Class
