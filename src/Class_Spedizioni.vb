''' <summary>
''' Plain property bag for one shipment. Every Get and Set passes straight through to its backing
''' field with no trimming, checking or conversion, so Nothing stays Nothing.
''' </summary>
Public Class Class_Spedizioni

    Private _numeroViaggio As String
    Public Property numeroViaggio() As String
        Get
            Return _numeroViaggio
        End Get
        Set(ByVal value As String)
            _numeroViaggio = value
        End Set
    End Property

    ''' <summary>
    ''' Dates are kept as strings, so parsing, validation and formatting are left to whoever fills
    ''' or reads the object.
    ''' </summary>
    Private _DataPartenza As String
    Public Property DataPartenza() As String
        Get
            Return _DataPartenza
        End Get
        Set(ByVal value As String)
            _DataPartenza = value
        End Set
    End Property


    Private _DataArrivo As String
    Public Property DataArrivo() As String
        Get
            Return _DataArrivo
        End Get
        Set(ByVal value As String)
            _DataArrivo = value
        End Set
    End Property


    Private _LuogoPartenza As String
    Public Property LuogoPartenza() As String
        Get
            Return _LuogoPartenza
        End Get
        Set(ByVal value As String)
            _LuogoPartenza = value
        End Set
    End Property

    Private _Destinazione As String
    Public Property Destinazione() As String
        Get
            Return _Destinazione
        End Get
        Set(ByVal value As String)
            _Destinazione = value
        End Set
    End Property


    ''' <summary>
    ''' TariffaApplicata is a string, so arithmetic on it needs an explicit conversion by the
    ''' caller.
    ''' </summary>
    Private _TariffaApplicata As String
    Public Property TariffaApplicata() As String
        Get
            Return _TariffaApplicata
        End Get
        Set(ByVal value As String)
            _TariffaApplicata = value
        End Set
    End Property


    ''' <summary>
    ''' Cognome, Nome and DescrizioneNominativo are stored independently; setting one never updates
    ''' the others.
    ''' </summary>
    Private _Cognome As String
    Public Property Cognome() As String
        Get
            Return _Cognome
        End Get
        Set(ByVal value As String)
            _Cognome = value
        End Set
    End Property

    Private _Nome As String
    Public Property Nome() As String
        Get
            Return _Nome
        End Get
        Set(ByVal value As String)
            _Nome = value
        End Set
    End Property


    Private _DescrizioneNominativo As String
    Public Property DescrizioneNominativo() As String
        Get
            Return _DescrizioneNominativo
        End Get
        Set(ByVal value As String)
            _DescrizioneNominativo = value
        End Set
    End Property

    Private _TipoVeicolo As String
    Public Property TipoVeicolo() As String
        Get
            Return _TipoVeicolo
        End Get
        Set(ByVal value As String)
            _TipoVeicolo = value
        End Set
    End Property

    ''' <summary>
    ''' Pagato is the only Boolean and starts as False until it is set.
    ''' </summary>
    Private _Pagato As Boolean
    Public Property Pagato() As Boolean
        Get
            Return _Pagato
        End Get
        Set(ByVal value As Boolean)
            _Pagato = value
        End Set
    End Property

    ''' <summary>
    ''' Targa and TargaRimorchio are separate, unrelated fields; nothing here requires either to be
    ''' filled.
    ''' </summary>
    Private _Targa As String
    Public Property Targa() As String
        Get
            Return _Targa
        End Get
        Set(ByVal value As String)
            _Targa = value
        End Set
    End Property


    Private _TargaRimorchio As String
    Public Property TargaRimorchio() As String
        Get
            Return _TargaRimorchio
        End Get
        Set(ByVal value As String)
            _TargaRimorchio = value
        End Set
    End Property


    Private _Note As String
    Public Property Note() As String
        Get
            Return _Note
        End Get
        Set(ByVal value As String)
            _Note = value
        End Set
    End Property


    ''' <summary>
    ''' CompensoAutista is also a string, so summing or comparing values needs a conversion outside
    ''' this class.
    ''' </summary>
    Private _CompensoAutista As String
    Public Property CompensoAutista() As String
        Get
            Return _CompensoAutista
        End Get
        Set(ByVal value As String)
            _CompensoAutista = value
        End Set
    End Property
End Class
