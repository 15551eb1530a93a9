' Models a citation as a small tree: a Citation owns one series-information object and one
' publication-information object, each given a reference back to the citation that created it, and
' it may own one nested larger-work citation. Every object in the tree also keeps the MetadataMain
' root passed down at construction. The setters store whatever they are given without checks. The
' constructors start most text fields as empty strings and the lists as empty lists.
Namespace FGDCMetadata.Shared
Public Class Citation
    ''' <summary>
    ''' Originators and OnlineLinkages are lists that are added to in place; their setters replace
    ''' the whole list and do not check for Nothing.
    ''' </summary>
    Private _originators As List(Of String)
    Private _PublicationDate As String
    Private _PublicationTime As String
    Private _Title As String
    Private _Edition As String
    Private _DataPresentationFormat As String
    Private _OtherCitationDetails As String
    Private _OnlineLinkages As List(Of String)
    Private _SeriesInfo As CitationClasses.CitationSeriesInformation
    Private _PublicationInfo As CitationClasses.CitationPublicationInformation
    ''' <summary>
    ''' Built only when the citation is constructed with LargerWork = False; a nested larger-work
    ''' citation has this field set to Nothing.
    ''' </summary>
    Private _LargerWorkCitation As Citation
    Private _Root As MetadataMain

#Region "Properties"

    Public Property Originators() As List(Of String)
        Get
            Return _originators
        End Get
        Set(ByVal Value As List(Of String))
            _originators = Value
        End Set
    End Property

    Public Property PublicationDate() As String
        Get
            Return _PublicationDate
        End Get
        Set(ByVal Value As String)
            _PublicationDate = Value
        End Set
    End Property

    Public Property PublicationTime() As String
        Get
            Return _PublicationTime
        End Get
        Set(ByVal Value As String)
            _PublicationTime = Value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal Value As String)
            _Title = Value
        End Set
    End Property

    Public Property Edition() As String
        Get
            Return _Edition
        End Get
        Set(ByVal Value As String)
            _Edition = Value
        End Set
    End Property

    Public Property DataPresentationFormat() As String
        Get
            Return _DataPresentationFormat
        End Get
        Set(ByVal Value As String)
            _DataPresentationFormat = Value
        End Set
    End Property

    Public Property OtherCitationDetails() As String
        Get
            Return _OtherCitationDetails
        End Get
        Set(ByVal Value As String)
            _OtherCitationDetails = Value
        End Set
    End Property

    Public Property OnlineLinkages() As List(Of String)
        Get
            Return _OnlineLinkages
        End Get
        Set(ByVal Value As List(Of String))
            _OnlineLinkages = Value
        End Set
    End Property

    Public Property SeriesInformation() As CitationClasses.CitationSeriesInformation
        Get
            Return _SeriesInfo
        End Get
        Set(ByVal value As CitationClasses.CitationSeriesInformation)
            _SeriesInfo = value
        End Set
    End Property

    Public Property PublicationInformation() As CitationClasses.CitationPublicationInformation
        Get
            Return _PublicationInfo
        End Get
        Set(ByVal value As CitationClasses.CitationPublicationInformation)
            _PublicationInfo = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this replaces the nested citation outright, and it can also attach one to a citation
    ''' that was built without it.
    ''' </summary>
    Public Property LargerWorkCitation() As Citation
        Get
            Return _LargerWorkCitation
        End Get
        Set(ByVal Value As Citation)
            _LargerWorkCitation = Value
        End Set
    End Property
#End Region
#Region "Constructors"
    ''' <summary>
    ''' LargerWork marks this citation as the nested larger-work one; it only decides whether a
    ''' further nested citation is built.
    ''' </summary>
    Public Sub New(ByVal LargerWork As Boolean, ByRef Root As MetadataMain)
        _Root = Root
        Originators = New List(Of String)
        PublicationDate = ""
        Title = ""
        Edition = ""
        DataPresentationFormat = ""
        OtherCitationDetails = ""
        OnlineLinkages = New List(Of String)
        ' Both children get Me as parent and the same root, so the whole citation tree shares one
        ' MetadataMain.
        SeriesInformation = New CitationClasses.CitationSeriesInformation(Me, _Root)
        PublicationInformation = New CitationClasses.CitationPublicationInformation(Me, _Root)

        'If LargerWork is false, then we can create a larger work citation
        If LargerWork = False Then
            ' Passing True ends the recursion after one level: a citation built with False gets
            ' one nested citation, and that citation's LargerWork of True keeps it from building
            ' another.
            _LargerWorkCitation = New Citation(True, _Root)
        End If
    End Sub
#End Region
End Class

End Namespace


Namespace FGDCMetadata.Shared.CitationClasses
'Publication Information Object
Public Class CitationPublicationInformation
    ''' <summary>
    ''' Place and publisher start as empty strings, and their setters store any text.
    ''' </summary>
    Private _PublicationPlace As String
    Private _Publisher As String
    Private _parent As FGDCMetadata.Shared.Citation
    Private _Root As MetadataMain

#Region "Properties"
    Public Property PublicationPlace() As String
        Get
            Return _PublicationPlace
        End Get
        Set(ByVal Value As String)
            _PublicationPlace = Value
        End Set
    End Property

    Public Property Publisher() As String
        Get
            Return _Publisher
        End Get
        Set(ByVal Value As String)
            _Publisher = Value
        End Set
    End Property
#End Region
#Region "Constructors"
    ''' <summary>
    ''' Keeps the owning citation and the shared root passed in by the Citation constructor.
    ''' </summary>
    Public Sub New(ByRef parent As FGDCMetadata.Shared.Citation, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        PublicationPlace = ""
        Publisher = ""
    End Sub
#End Region
End Class
'Series Information Object
Public Class CitationSeriesInformation
    ''' <summary>
    ''' Series name and issue identification start empty; like the publication details, they accept
    ''' any string.
    ''' </summary>
    Private _SeriesName As String
    Private _IssueIdentification As String
    Private _parent As FGDCMetadata.Shared.Citation
    Private _Root As MetadataMain

#Region "Properties"

    Public Property SeriesName() As String
        Get
            Return _SeriesName
        End Get
        Set(ByVal Value As String)
            _SeriesName = Value
        End Set
    End Property

    Public Property IssueIdentification() As String
        Get
            Return _IssueIdentification
        End Get
        Set(ByVal Value As String)
            _IssueIdentification = Value
        End Set
    End Property
#End Region
#Region "Constructors"
    ''' <summary>
    ''' Called from the Citation constructor with that citation as parent and with its root.
    ''' </summary>
    Public Sub New(ByRef parent As FGDCMetadata.Shared.Citation, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        SeriesName = ""
        IssueIdentification = ""
    End Sub
#End Region
End Class

End Namespace
