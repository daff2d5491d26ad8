''' <summary>
''' Gathers an order's header fields, its client, its destination and its rows, and sums the total
''' from the rows on each read instead of storing it. Client, rows and destination start as fresh
''' objects. A new order therefore has an empty client, an empty row list and a destination with
''' NUMDEST 0.
''' </summary>
Public Class OrdineInfo

    Public Property Cliente() As ClienteInfo
        Get
            Return _cliente
        End Get
        Set(ByVal value As ClienteInfo)
            _cliente = value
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
    Public Property DataOrdine() As Date
        Get
            Return _DataOrdine
        End Get
        Set(ByVal value As Date)
            _DataOrdine = value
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
    Public Property IdOrdine() As Integer
        Get
            Return _idOrdine
        End Get
        Set(ByVal value As Integer)
            _idOrdine = value
        End Set
    End Property
    Public Property Inviato() As Boolean
        Get
            Return _Inviato
        End Get
        Set(ByVal value As Boolean)
            _Inviato = value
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
    Public Property Numero() As String
        Get
            Return _numero
        End Get
        Set(ByVal value As String)
            _numero = value
        End Set
    End Property
    Public Property Destinazione() As DestinazioneInfo
        Get
            Return _Destinazione
        End Get
        Set(ByVal value As DestinazioneInfo)
            _Destinazione = value
        End Set
    End Property

    ''' <summary>
    ''' Adds the ImportoNetto of each row in list order. Rows of 10.50 and 4.25 give 14.75, and no
    ''' rows give 0.
    ''' </summary>
    Public ReadOnly Property Totale() As Decimal
        Get
            ' Assigning Nothing to a Decimal gives 0, which is the starting value of the sum.
            Dim tot As Decimal = Nothing
            For Each riga As RigaInfo In Righe
                tot += riga.ImportoNetto
            Next
            Return tot
        End Get
    End Property

    Public Property Righe() As List(Of RigaInfo)
        Get
            Return _righe
        End Get
        Set(ByVal value As List(Of RigaInfo))
            _righe = value
        End Set
    End Property

    Private _cliente As New ClienteInfo
    Private _idOrdine As Integer
    ''' <summary>
    ''' _numero and _note start empty, while _EMAILCC starts as Nothing.
    ''' </summary>
    Private _numero As String = String.Empty
    Private _consegna As Date
    Private _note As String = String.Empty
    Private _righe As New List(Of RigaInfo)
    Private _EMAILCC As String
    Private _DataOrdine As Date
    Private _Inviato As Boolean
    ''' <summary>
    ''' A destination created here has NUMDEST 0, the CODICE_DEST_NUOVA_INT code. StampaOrdineInfo
    ''' therefore prints it as a new destination unless the order's destination is replaced.
    ''' </summary>
    Private _Destinazione As New DestinazioneInfo

End Class
