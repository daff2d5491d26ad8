''' <summary>
''' Carries the client record attached to an order as string properties: its own address and contact
''' data, a separate set of *_DEST_MERCE address fields, and two read-only properties that format
''' those addresses for display. DestinazioneInfo copies the *_CF name and address fields when it
''' has to build a fallback default destination. StampaOrdineInfo reads the name, contact fields,
''' LocalitaToString and FLAG_IN_NOTA when preparing an order for printing. Every backing field
''' starts as Nothing, and only FLAG_IN_NOTA shields callers from that by returning an empty string.
''' </summary>
Public Class ClienteInfo

#Region "Proprieta"
    Public Property CAP_CF() As String
        Get
            Return _CAP_CF
        End Get
        Set(ByVal value As String)
            _CAP_CF = value
        End Set
    End Property
    Public Property CAP_DEST_MERCE() As String
        Get
            Return _CAP_DEST_MERCE
        End Get
        Set(ByVal value As String)
            _CAP_DEST_MERCE = value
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
    Public Property COMUNE_CF() As String
        Get
            Return _COMUNE_CF
        End Get
        Set(ByVal value As String)
            _COMUNE_CF = value
        End Set
    End Property
    Public Property COMUNE_DEST_MERCE() As String
        Get
            Return _COMUNE_DEST_MERCE
        End Get
        Set(ByVal value As String)
            _COMUNE_DEST_MERCE = value
        End Set
    End Property
    Public Property DES_PAGA() As String
        Get
            Return _DES_PAGA
        End Get
        Set(ByVal value As String)
            _DES_PAGA = value
        End Set
    End Property
    Public Property DES_TIPO_PORTO() As String
        Get
            Return _DES_TIPO_PORTO
        End Get
        Set(ByVal value As String)
            _DES_TIPO_PORTO = value
        End Set
    End Property
    Public Property DES_TIPO_TRAS() As String
        Get
            Return _DES_TIPO_TRAS
        End Get
        Set(ByVal value As String)
            _DES_TIPO_TRAS = value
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
    Public Property EMAILCC() As String
        Get
            Return _EMAILCC
        End Get
        Set(ByVal value As String)
            _EMAILCC = value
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
    ''' <summary>
    ''' The only property here that never returns Nothing: an unset or Nothing value reads back as
    ''' String.Empty, so StampaOrdineInfo.TenereInNota gets "" instead. The setter still stores
    ''' Nothing as given.
    ''' </summary>
    Public Property FLAG_IN_NOTA() As String
        Get
            If _FLAG_IN_NOTA IsNot Nothing Then
                Return _FLAG_IN_NOTA
            Else
                Return String.Empty
            End If
        End Get
        Set(ByVal value As String)
            _FLAG_IN_NOTA = value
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
    Public Property INDI_DEST_MERCE() As String
        Get
            Return _INDI_DEST_MERCE
        End Get
        Set(ByVal value As String)
            _INDI_DEST_MERCE = value
        End Set
    End Property
    Public Property NOTE_CONSEGNA() As String
        Get
            Return _NOTE_CONSEGNA
        End Get
        Set(ByVal value As String)
            _NOTE_CONSEGNA = value
        End Set
    End Property
    Public Property P_IVA_CF() As String
        Get
            Return _P_IVA_CF
        End Get
        Set(ByVal value As String)
            _P_IVA_CF = value
        End Set
    End Property
    Public Property PROVINCIA_CF() As String
        Get
            Return _PROVINCIA_CF
        End Get
        Set(ByVal value As String)
            _PROVINCIA_CF = value
        End Set
    End Property
    Public Property PROVINCIA_DEST_MERCE() As String
        Get
            Return _PROVINCIA_DEST_MERCE
        End Get
        Set(ByVal value As String)
            _PROVINCIA_DEST_MERCE = value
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
    ''' <summary>
    ''' StampaOrdineInfo appends this directly after RAG_SOC_CF, with no separator, when it builds
    ''' the printed name.
    ''' </summary>
    Public Property RAG_SOC_CF_INT() As String
        Get
            Return _RAG_SOC_CF_INT
        End Get
        Set(ByVal value As String)
            _RAG_SOC_CF_INT = value
        End Set
    End Property
    Public Property RAGSOC_VETT() As String
        Get
            Return _RAGSOC_VETT
        End Get
        Set(ByVal value As String)
            _RAGSOC_VETT = value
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
    ''' <summary>
    ''' Joins the four *_DEST_MERCE fields as "{0} {1} {2} ({3})" on every read, with nothing
    ''' cached; String.Format renders Nothing arguments as empty. With INDI "A", CAP "B", COMUNE "C"
    ''' and PROVINCIA "D" it yields "A B C (D)", and with all four unset it yields three spaces
    ''' followed by "()".
    ''' </summary>
    Public ReadOnly Property GetDestinazioneMerce() As String
        Get
            Return String.Format("{0} {1} {2} ({3})", INDI_DEST_MERCE, CAP_DEST_MERCE, COMUNE_DEST_MERCE, PROVINCIA_DEST_MERCE)
        End Get
    End Property
    ''' <summary>
    ''' Builds one line from the CAP, COMUNE and PROVINCIA of the *_CF address on every read; VB
    ''' string + treats Nothing as empty. CAP "X", COMUNE "Y" and PROVINCIA "Z" give "X Y (Z)", and
    ''' with all three unset the result is two spaces followed by "()". StampaOrdineInfo copies it
    ''' into LocalitaEstesa.
    ''' </summary>
    Public ReadOnly Property LocalitaToString() As String
        Get
            Return CAP_CF + " " + COMUNE_CF + " (" + PROVINCIA_CF + ")"
        End Get
    End Property
#End Region

#Region "Variabili private"
    ''' <summary>
    ''' No initialisers: every getter above except FLAG_IN_NOTA returns Nothing for a field never
    ''' assigned, so callers that concatenate or format these values must tolerate Nothing.
    ''' </summary>
    Private _COD_CF As String
    Private _RAG_SOC_CF As String
    Private _RAG_SOC_CF_INT As String
    Private _INDI_CF As String
    Private _CAP_CF As String
    Private _COMUNE_CF As String
    Private _PROVINCIA_CF As String
    Private _TEL_CF As String
    Private _FAX_CF As String
    Private _E_MAIL_CF As String
    Private _P_IVA_CF As String
    Private _DES_PAGA As String
    Private _DES_TIPO_PORTO As String
    Private _DES_TIPO_TRAS As String
    Private _RAGSOC_VETT As String
    Private _EMAILCC As String
    Private _INDI_DEST_MERCE As String
    Private _CAP_DEST_MERCE As String
    Private _COMUNE_DEST_MERCE As String
    Private _PROVINCIA_DEST_MERCE As String
    Private _FLAG_IN_NOTA As String
    Private _NOTE_CONSEGNA As String
    Private _localitaToString As String
#End Region

End Class
