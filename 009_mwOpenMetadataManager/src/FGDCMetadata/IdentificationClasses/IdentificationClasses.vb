Option Explicit On
Option Strict On

Namespace FGDCMetadata.IdentificationClasses
''' <summary>
''' Progress and maintenance (update frequency) of the data set, both free text.
''' </summary>
Public Class Status

#Region "Variables"

    Private _Progress As String
    Private _UpdateFrequency As String

    ''' <summary>
    ''' Owning Identification and document root, both copied from the constructor arguments. No
    ''' property of this class exposes them or changes them afterwards.
    ''' </summary>
    Private _parent As Identification
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' The setter stores any value as given, including Nothing or text outside any fixed
    ''' vocabulary. Nothing in this class checks it.
    ''' </summary>
    Public Property Progress() As String
        Get
            Return _Progress
        End Get
        Set(ByVal value As String)
            _Progress = value
        End Set
    End Property

    Public Property UpdateFrequency() As String
        Get
            Return _UpdateFrequency
        End Get
        Set(ByVal value As String)
            _UpdateFrequency = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' ByRef does not change the result here. The constructor only reads parent and Root and keeps
    ''' the references, and it never reassigns the caller's variables.
    ''' </summary>
    Public Sub New(ByRef parent As Identification, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' Both texts start as "", so a new Status reads as empty rather than Nothing until a
        ' caller sets it.
        _Progress = ""
        _UpdateFrequency = ""
    End Sub

#End Region

End Class

''' <summary>
''' Spatial domain: the bounding coordinates and any number of G-polygons.
''' </summary>
Public Class SpatialDomain

#Region "Variables"

    ''' <summary>
    ''' Created once in the constructor, so a new SpatialDomain always has a bounding-coordinates
    ''' object whose four edges are empty strings.
    ''' </summary>
    Private _BoundingCoordinates As BoundingCoordinates
    Private _GPolygons As List(Of GPolygon)

    Private _parent As Identification
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property BoundingCoordinates() As BoundingCoordinates
        Get
            Return _BoundingCoordinates
        End Get
        Set(ByVal value As BoundingCoordinates)
            _BoundingCoordinates = value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands out the live list, so polygons added through it change this domain
    ''' directly. The setter replaces the whole list, and a Nothing assigned here stays Nothing for
    ''' later readers.
    ''' </summary>
    Public Property GPolygons() As List(Of GPolygon)
        Get
            Return _GPolygons
        End Get
        Set(ByVal value As List(Of GPolygon))
            _GPolygons = value
        End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New(ByRef parent As Identification, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' Me is passed as parent so the bounding coordinates refer back to this domain, while the
        ' same root object is shared further down the tree.
        _BoundingCoordinates = New BoundingCoordinates(Me, _Root)
        ' Starts empty, so zero G-polygons is the default rather than Nothing, and callers can
        ' loop over it without a check.
        _GPolygons = New List(Of GPolygon)
    End Sub

#End Region

End Class

''' <summary>
''' West, east, north and south bounding coordinates, stored as text without checks.
''' </summary>
Public Class BoundingCoordinates

#Region "Variables"

    ''' <summary>
    ''' Each edge is plain text. A value such as "-93.5" is kept exactly as typed and never parsed,
    ''' so neither the numbers nor an order such as west below east is enforced here.
    ''' </summary>
    Private _WestBounding As String
    Private _EastBounding As String
    Private _NorthBounding As String
    Private _SouthBounding As String

    Private _parent As SpatialDomain
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property WestBounding() As String
        Get
            Return _WestBounding
        End Get
        Set(ByVal value As String)
            _WestBounding = value
        End Set
    End Property

    Public Property EastBounding() As String
        Get
            Return _EastBounding
        End Get
        Set(ByVal value As String)
            _EastBounding = value
        End Set
    End Property

    Public Property NorthBounding() As String
        Get
            Return _NorthBounding
        End Get
        Set(ByVal value As String)
            _NorthBounding = value
        End Set
    End Property

    Public Property SouthBounding() As String
        Get
            Return _SouthBounding
        End Get
        Set(ByVal value As String)
            _SouthBounding = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' All four edges start as "", so an untouched set of bounding coordinates has every edge
    ''' empty.
    ''' </summary>
    Public Sub New(ByRef parent As SpatialDomain, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _WestBounding = ""
        _EastBounding = ""
        _NorthBounding = ""
        _SouthBounding = ""
    End Sub

#End Region

End Class

''' <summary>
''' One data set G-polygon: the points of its outer ring and its exclusion (inner) rings.
''' </summary>
Public Class GPolygon

#Region "Variables"

    ''' <summary>
    ''' For example, a polygon with a four-point outer ring and one three-point exclusion ring has
    ''' OuterPoints.Count = 4, InnerRings.Count = 1 and InnerRings(0).InnerPoints.Count = 3.
    ''' </summary>
    Private _OuterPoints As List(Of GPolygonPoint)
    Private _InnerRings As List(Of GPolygonInnerRing)

    Private _parent As SpatialDomain
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property OuterPoints() As List(Of GPolygonPoint)
        Get
            Return _OuterPoints
        End Get
        Set(ByVal value As List(Of GPolygonPoint))
            _OuterPoints = value
        End Set
    End Property

    Public Property InnerRings() As List(Of GPolygonInnerRing)
        Get
            Return _InnerRings
        End Get
        Set(ByVal value As List(Of GPolygonInnerRing))
            _InnerRings = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Both lists start empty, so a newly built polygon has no points and no rings until the caller
    ''' adds them.
    ''' </summary>
    Public Sub New(ByRef parent As SpatialDomain, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _OuterPoints = New List(Of GPolygonPoint)
        _InnerRings = New List(Of GPolygonInnerRing)
    End Sub

#End Region

End Class

''' <summary>
''' One exclusion ring of a G-polygon.
''' </summary>
Public Class GPolygonInnerRing

#Region "Variables"

    ''' <summary>
    ''' GPolygonPoint takes only a GPolygon as parent, so points placed in this list are built with
    ''' a GPolygon as their parent, not with the ring itself.
    ''' </summary>
    Private _InnerPoints As List(Of GPolygonPoint)

    Private _parent As GPolygon
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' The getter returns the live list, so points are added to it directly. Assigning a new list
    ''' replaces the ring's whole point sequence at once.
    ''' </summary>
    Public Property InnerPoints() As List(Of GPolygonPoint)
        Get
            Return _InnerPoints
        End Get
        Set(ByVal value As List(Of GPolygonPoint))
            _InnerPoints = value
        End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New(ByRef parent As GPolygon, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' Starts empty. This class enforces no minimum point count, so a ring with fewer points
        ' than a closed shape needs is still accepted.
        _InnerPoints = New List(Of GPolygonPoint)
    End Sub

#End Region

End Class

''' <summary>
''' One G-ring point, latitude and longitude as text. Points of the outer and of the inner
''' rings both belong to the G-polygon.
''' </summary>
Public Class GPolygonPoint

#Region "Variables"

    ''' <summary>
    ''' Stored as text without range checks, so a latitude outside -90 to 90 is accepted as readily
    ''' as a valid one.
    ''' </summary>
    Private _Latitude As String
    Private _Longitude As String

    Private _parent As GPolygon
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property Latitude() As String
        Get
            Return _Latitude
        End Get
        Set(ByVal value As String)
            _Latitude = value
        End Set
    End Property

    Public Property Longitude() As String
        Get
            Return _Longitude
        End Get
        Set(ByVal value As String)
            _Longitude = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Both coordinates start as "", so a point that has not been filled reads as empty text on
    ''' both axes.
    ''' </summary>
    Public Sub New(ByRef parent As GPolygon, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _Latitude = ""
        _Longitude = ""
    End Sub

#End Region

End Class

''' <summary>
''' The four kinds of keywords, each a list of keyword sets that name their thesaurus.
''' </summary>
Public Class Keywords

#Region "Variables"

    ''' <summary>
    ''' Each kind has its own list of sets. For example, place keywords from two thesauri appear as
    ''' two KeywordSet entries in the place list, each with its own keyword list.
    ''' </summary>
    Private _ThemeKeywords As List(Of KeywordSet)
    Private _PlaceKeywords As List(Of KeywordSet)
    Private _StratumKeywords As List(Of KeywordSet)
    Private _TemporalKeywords As List(Of KeywordSet)

    Private _parent As Identification
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property ThemeKeywords() As List(Of KeywordSet)
        Get
            Return _ThemeKeywords
        End Get
        Set(ByVal value As List(Of KeywordSet))
            _ThemeKeywords = value
        End Set
    End Property

    Public Property PlaceKeywords() As List(Of KeywordSet)
        Get
            Return _PlaceKeywords
        End Get
        Set(ByVal value As List(Of KeywordSet))
            _PlaceKeywords = value
        End Set
    End Property

    Public Property StratumKeywords() As List(Of KeywordSet)
        Get
            Return _StratumKeywords
        End Get
        Set(ByVal value As List(Of KeywordSet))
            _StratumKeywords = value
        End Set
    End Property

    Public Property TemporalKeywords() As List(Of KeywordSet)
        Get
            Return _TemporalKeywords
        End Get
        Set(ByVal value As List(Of KeywordSet))
            _TemporalKeywords = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' All four lists start empty, so a kind with no keywords is an empty list and never Nothing.
    ''' </summary>
    Public Sub New(ByRef parent As Identification, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _ThemeKeywords = New List(Of KeywordSet)
        _PlaceKeywords = New List(Of KeywordSet)
        _StratumKeywords = New List(Of KeywordSet)
        _TemporalKeywords = New List(Of KeywordSet)
    End Sub

#End Region

End Class

''' <summary>
''' One thesaurus and the keywords taken from it.
''' </summary>
Public Class KeywordSet

#Region "Variables"

    ''' <summary>
    ''' Name of the thesaurus the keywords below come from. It starts as "" and is never checked
    ''' against the keyword list.
    ''' </summary>
    Private _Thesarus As String
    ''' <summary>
    ''' Order is kept as the List holds it, and duplicates are not removed, so the same keyword
    ''' added twice is stored twice.
    ''' </summary>
    Private _Keywords As List(Of String)

    Private _parent As Keywords
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property Thesarus() As String
        Get
            Return _Thesarus
        End Get
        Set(ByVal value As String)
            _Thesarus = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the live list, so callers add keywords to it directly rather than through
    ''' a method of this class.
    ''' </summary>
    Public Property Keywords() As List(Of String)
        Get
            Return _Keywords
        End Get
        Set(ByVal value As List(Of String))
            _Keywords = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' The parent is of type Keywords, the class that holds the four kinds of keyword-set lists.
    ''' The keyword list starts empty.
    ''' </summary>
    Public Sub New(ByRef parent As Keywords, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _Thesarus = ""
        _Keywords = New List(Of String)
    End Sub

#End Region

End Class

''' <summary>
''' One browse graphic: file name, description and file type.
''' </summary>
Public Class BrowseGraphic

#Region "Variables"

    ''' <summary>
    ''' All three fields are free text. The file type is not matched against the extension of the
    ''' file name, and no file is opened or checked.
    ''' </summary>
    Private _Filename As String
    Private _FileDescription As String
    Private _FileType As String

    Private _parent As Identification
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' The setter accepts any string, including a path or Nothing, and stores it unchanged.
    ''' </summary>
    Public Property Filename() As String
        Get
            Return _Filename
        End Get
        Set(ByVal value As String)
            _Filename = value
        End Set
    End Property

    Public Property FileDescription() As String
        Get
            Return _FileDescription
        End Get
        Set(ByVal value As String)
            _FileDescription = value
        End Set
    End Property

    Public Property FileType() As String
        Get
            Return _FileType
        End Get
        Set(ByVal value As String)
            _FileType = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Each field starts as "", so a browse graphic that has not been filled has an empty name,
    ''' description and type.
    ''' </summary>
    Public Sub New(ByRef parent As Identification, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _Filename = ""
        _FileDescription = ""
        _FileType = ""
    End Sub

#End Region

End Class
End Namespace
