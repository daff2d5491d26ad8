''' <summary>
''' Turns one saved order into print-ready fields. The ID constructor loads the order through
''' OrdineService.GetOrdine, copies the client and header values, composes the client name line, and
''' picks the destination text from the destination's NUMDEST code. Rows are kept as RigaInfo
''' objects so that WarningNonDisponibile can be computed from them on each read. The parameterless
''' constructor leaves every field at its initial value, for callers that fill the properties
''' themselves.
''' </summary>
Public Class StampaOrdineInfo

#Region "Proprieta"

    Public Property Riferimento_DestMerce As String
        Get
            Return _riferimento_DestMerce
        End Get
        Set(ByVal value As String)
            _riferimento_DestMerce = value
        End Set
    End Property

    Public Property TenereInNota As String
        Get
            Return _tenereInNota
        End Get
        Set(ByVal value As String)
            _tenereInNota = value
        End Set
    End Property

    Public Property Destinazione() As String
        Get
            Return _destinazione
        End Get
        Set(ByVal value As String)
            _destinazione = value
        End Set
    End Property

    ''' <summary>
    ''' The getter always returns the current utente and nome settings joined by " - ", so a value
    ''' given to the setter does not change what is read back.
    ''' </summary>
    Public Property Agente() As String
        Get
            Return My.Settings.utente + " - " + My.Settings.nome
        End Get
        Set(ByVal value As String)
            _Agente = value
        End Set
    End Property

    Public Property COD_CF() As String
        Get
            Return _COD_CF
        End Get
        Set(ByVal value As String)
            _COD_CF = value
        End Set
    End Property

    Public Property RAG_SOC_CF() As String
        Get
            Return _RAG_SOC_CF
        End Get
        Set(ByVal value As String)
            _RAG_SOC_CF = value
        End Set
    End Property

    Public Property INDI_CF() As String
        Get
            Return _INDI_CF
        End Get
        Set(ByVal value As String)
            _INDI_CF = value
        End Set
    End Property

    Public Property LocalitaEstesa() As String
        Get
            Return _localitaEstesa
        End Get
        Set(ByVal value As String)
            _localitaEstesa = value
        End Set
    End Property

    Public Property TEL_CF() As String
        Get
            Return _TEL_CF
        End Get
        Set(ByVal value As String)
            _TEL_CF = value
        End Set
    End Property

    Public Property FAX_CF() As String
        Get
            Return _FAX_CF
        End Get
        Set(ByVal value As String)
            _FAX_CF = value
        End Set
    End Property

    Public Property E_MAIL_CF() As String
        Get
            Return _E_MAIL_CF
        End Get
        Set(ByVal value As String)
            _E_MAIL_CF = value
        End Set
    End Property

    Public Property IdOrdine() As Integer
        Get
            Return _idOrdine
        End Get
        Set(ByVal value As Integer)
            _idOrdine = value
        End Set
    End Property

    Public Property DataOrdine() As Date
        Get
            Return _dataOrdine
        End Get
        Set(ByVal value As Date)
            _dataOrdine = value
        End Set
    End Property

    Public Property Consegna() As Date
        Get
            Return _consegna
        End Get
        Set(ByVal value As Date)
            _consegna = value
        End Set
    End Property

    Public Property Numero() As String
        Get
            Return _numero
        End Get
        Set(ByVal value As String)
            _numero = value
        End Set
    End Property

    Public Property Note() As String
        Get
            Return _note
        End Get
        Set(ByVal value As String)
            _note = value
        End Set
    End Property

    Public Property Righe() As List(Of RigaInfo)
        Get
            Return _righe
        End Get
        Set(ByVal value As List(Of RigaInfo))
            _righe = value
        End Set
    End Property

    ''' <summary>
    ''' True when at least one row has WarningNonDisponibile set; an empty row list gives False.
    ''' </summary>
    Public ReadOnly Property WarningNonDisponibile() As Boolean
        Get
            Return Righe.Any(Function(x) x.WarningNonDisponibile)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Crea una nuova istanza di StampaOrdineInfo.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Crea una nuova istanza di StampaOrdineInfo.
    ''' </summary>
    ''' <param name="ID">ID dell'ordine.</param>
    Public Sub New(ByVal ID As Integer)
        Dim ordineInfo As OrdineInfo = OrdineService.GetOrdine(ID)
        Me.COD_CF = ordineInfo.Cliente.COD_CF
        ' The name and the internal name are joined without a separator, then the locality
        ' follows. RAG_SOC_CF "R", RAG_SOC_CF_INT "I", COMUNE_CF "M" and PROVINCIA_CF "P" give "RI
        ' - M (P)", and Nothing parts count as empty.
        Me.RAG_SOC_CF = ordineInfo.Cliente.RAG_SOC_CF + ordineInfo.Cliente.RAG_SOC_CF_INT + " - " + ordineInfo.Cliente.COMUNE_CF + " (" + ordineInfo.Cliente.PROVINCIA_CF + ")"
        Me.INDI_CF = ordineInfo.Cliente.INDI_CF
        Me.LocalitaEstesa = ordineInfo.Cliente.LocalitaToString
        Me.TEL_CF = ordineInfo.Cliente.TEL_CF
        Me.FAX_CF = ordineInfo.Cliente.FAX_CF
        Me.E_MAIL_CF = ordineInfo.Cliente.E_MAIL_CF
        ' Assigns the order's own row list, so this object and ordineInfo share the same List
        ' instance.
        Me.Righe = ordineInfo.Righe
        Me.IdOrdine = ordineInfo.IdOrdine
        Me.DataOrdine = ordineInfo.DataOrdine
        Me.Consegna = ordineInfo.Consegna
        Me.Numero = ordineInfo.Numero
        Me.Note = ordineInfo.Note


        ' For the default destination (-1), the text is printed only when DestinazioneService
        ' holds a DESTDEFAULT = 1 entry for the client. Otherwise GetDestinazionePredefinita would
        ' have built the destination from the client's own address, which INDI_CF and
        ' LocalitaEstesa already carry, so both fields are left blank.
        If ordineInfo.Destinazione.NUMDEST = DestinazioneInfo.CODICE_DEST_PREDEFINITA_INT Then
            'VERIFICO SE è CODIFICATA IN DESTALT, ALTRIMENTI METTO VUOTO
            If Not DestinazioneInfo.SeDestinazionePredefinitaCodificataInDestAlternative(ordineInfo.Cliente) Then
                Me.Destinazione = ""
                Me.Riferimento_DestMerce = ""
            Else
                Me.Destinazione = ordineInfo.Destinazione.DESCRIZIONE_COMPLETA
                Me.Riferimento_DestMerce = ordineInfo.Destinazione.DESTINAZIONEALTERNATIVA_RIFDESTMERCE
            End If

        ElseIf ordineInfo.Destinazione.NUMDEST = DestinazioneInfo.CODICE_DEST_NUOVA_INT Then
            ' A new destination (0) gets its full description prefixed, for example "[NUOVA!] D, I
            ' (C) M (P)". An OrdineInfo whose Destinazione was never replaced lands here, because
            ' a fresh DestinazioneInfo has NUMDEST 0.
            Me.Destinazione = "[NUOVA!] " & ordineInfo.Destinazione.DESCRIZIONE_COMPLETA
            Me.Riferimento_DestMerce = ordineInfo.Destinazione.DESTINAZIONEALTERNATIVA_RIFDESTMERCE
        Else
            ' Any other NUMDEST is a coded destination and is printed as its complete description
            ' together with its reference.
            Me.Destinazione = ordineInfo.Destinazione.DESCRIZIONE_COMPLETA
            Me.Riferimento_DestMerce = ordineInfo.Destinazione.DESTINAZIONEALTERNATIVA_RIFDESTMERCE
        End If

        ' FLAG_IN_NOTA never returns Nothing, so TenereInNota ends up as "" when the client has no
        ' flag set.
        Me.TenereInNota = ordineInfo.Cliente.FLAG_IN_NOTA

    End Sub

#Region "Variabili private"
    ''' <summary>
    ''' Some fields start as String.Empty. _INDI_CF, _note and the contact fields stay Nothing
    ''' unless the ID constructor sets them.
    ''' </summary>
    Private _Agente As String
    Private _COD_CF As String = String.Empty
    Private _RAG_SOC_CF As String = String.Empty
    Private _INDI_CF As String
    Private _localitaEstesa As String
    Private _TEL_CF As String
    Private _FAX_CF As String
    Private _E_MAIL_CF As String
    Private _idOrdine As Integer
    Private _dataOrdine As Date
    Private _consegna As Date
    Private _numero As String = String.Empty
    Private _note As String
    Private _destinazione As String = String.Empty
    Private _tenereInNota As String = String.Empty
    Private _riferimento_DestMerce As String = String.Empty
    Private _righe As New List(Of RigaInfo)
#End Region

End Class
