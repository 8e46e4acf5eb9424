''' <summary>
''' Holds the metadata for one album and one of its tracks as plain properties, each reading and
''' writing its own private field with no validation or conversion. Dates, price, track number and
''' the four art entries stay as raw strings, so callers parse them themselves. The constructor
''' starts TrackTitles as an empty ArrayList, so callers can add titles at once without a null
''' check. NumberOfTracks is set on its own and is never worked out from the list, so the two can
''' disagree.
''' </summary>
Class Album
    Private _Artist As String
    Private _Title As String
    ''' <summary>
    ''' The general, small, medium and large art values are kept apart; reading one never falls back
    ''' to another, so an unset size returns Nothing.
    ''' </summary>
    Private _AlbumArt As String
    Private _AlbumArtSmall As String
    Private _AlbumArtMedium As String
    Private _AlbumArtLarge As String
    Private _AlbumName As String
    Private _Price As String
    Private _AlbumURL As String
    Private _Asin As String
    Private _ReleaseDate As String
    Private _OriginalReleaseDate As String
    Private _Label As String
    Private _Manufacturer As String
    ''' <summary>
    ''' TrackTitle and TrackNumber describe a single track and are separate from the TrackTitles
    ''' list below.
    ''' </summary>
    Private _TrackTitle As String
    Private _TrackNumber As String
    ''' <summary>
    ''' Starts at 0 as an Integer default and changes only through its setter.
    ''' </summary>
    Private _NumberOfTracks As Integer
    ''' <summary>
    ''' Untyped ArrayList, so items come back as Object and callers must cast them to String.
    ''' </summary>
    Private _TrackTitles As ArrayList


    Public Sub New()
        If _TrackTitles IsNot Nothing Then
            _TrackTitles.Clear()
        End If
        ' A new list is made for every instance, so two albums never share one track list.
        _TrackTitles = New ArrayList
    End Sub

    Public Property Artist() As String
        Get
            Return _Artist
        End Get
        Set(ByVal value As String)
            _Artist = value
        End Set
    End Property
    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal value As String)
            _Title = value
        End Set
    End Property
    Public Property AlbumName() As String
        Get
            Return _AlbumName
        End Get
        Set(ByVal value As String)
            _AlbumName = value
        End Set
    End Property
    Public Property AlbumArt() As String
        Get
            Return _AlbumArt
        End Get
        Set(ByVal value As String)
            _AlbumArt = value
        End Set
    End Property
    Public Property AlbumArtSmall() As String
        Get
            Return _AlbumArtSmall
        End Get
        Set(ByVal value As String)
            _AlbumArtSmall = value
        End Set
    End Property

    Public Property AlbumArtMedium() As String
        Get
            Return _AlbumArtMedium
        End Get
        Set(ByVal value As String)
            _AlbumArtMedium = value
        End Set
    End Property

    Public Property AlbumArtLarge() As String
        Get
            Return _AlbumArtLarge
        End Get
        Set(ByVal value As String)
            _AlbumArtLarge = value
        End Set
    End Property

    Public Property ASIN() As String
        Get
            Return _Asin
        End Get
        Set(ByVal value As String)
            _Asin = value
        End Set
    End Property

    Public Property Price() As String
        Get
            Return _Price
        End Get
        Set(ByVal value As String)
            _Price = value
        End Set
    End Property

    Public Property AlbumURL() As String
        Get
            Return _AlbumURL
        End Get
        Set(ByVal value As String)
            _AlbumURL = value
        End Set
    End Property

    Public Property ReleaseDate() As String
        Get
            Return _ReleaseDate
        End Get
        Set(ByVal value As String)
            _ReleaseDate = value
        End Set
    End Property

    Public Property Label() As String
        Get
            Return _Label
        End Get
        Set(ByVal value As String)
            _Label = value
        End Set
    End Property

    Public Property OriginalReleaseDate() As String
        Get
            Return _OriginalReleaseDate
        End Get
        Set(ByVal value As String)
            _OriginalReleaseDate = value
        End Set
    End Property


    Public Property Manufacturer() As String
        Get
            Return _Manufacturer
        End Get
        Set(ByVal value As String)
            _Manufacturer = value
        End Set
    End Property


    Public Property NumberOfTracks() As Integer
        Get
            Return _NumberOfTracks
        End Get
        Set(ByVal value As Integer)
            _NumberOfTracks = value
        End Set
    End Property

    Public Property TrackTitle() As String
        Get
            Return _TrackTitle
        End Get
        Set(ByVal value As String)
            _TrackTitle = value
        End Set
    End Property

    Public Property TrackNumber() As String
        Get
            Return _TrackNumber
        End Get
        Set(ByVal value As String)
            _TrackNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The setter swaps the whole list reference; assigning Nothing undoes the empty list the
    ''' constructor made, and later Add calls would then fail.
    ''' </summary>
    Public Property TrackTitles() As ArrayList
        Get
            Return _TrackTitles
        End Get
        Set(ByVal Value As ArrayList)
            _TrackTitles = Value
        End Set
    End Property

    End Class
