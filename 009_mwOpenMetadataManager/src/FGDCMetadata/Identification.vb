Option Explicit On
Option Strict On

Namespace FGDCMetadata
''' <summary>
''' Identification section of a metadata record. The text fields start as empty strings and every
''' child object and list is built in the constructor.
''' </summary>
Public Class Identification

#Region "Variables"

    ''' <summary>
    ''' Built in the constructor with False and the root; unlike the Identification-specific
    ''' children, it gets no parent.
    ''' </summary>
    Private _Citation As [Shared].Citation
    Private _Abstract As String
    Private _Purpose As String
    Private _SupplementalInfo As String
    ''' <summary>
    ''' TimePeriod and Contact, like Citation, come from the [Shared] namespace and receive only the
    ''' root.
    ''' </summary>
    Private _TimePeriod As [Shared].TimePeriod
    ''' <summary>
    ''' Status, SpatialDomain, Keywords and SecurityInfo are each constructed with Me as parent and
    ''' with the root.
    ''' </summary>
    Private _Status As IdentificationClasses.Status
    Private _SpatialDomain As IdentificationClasses.SpatialDomain
    Private _Keywords As IdentificationClasses.Keywords
    ''' <summary>
    ''' Access and use constraints are separate free-text fields, both starting empty.
    ''' </summary>
    Private _AccessConstraints As String
    Private _UseConstraints As String
    Private _Contact As [Shared].Contact
    ''' <summary>
    ''' Starts empty; browse graphics are added by callers.
    ''' </summary>
    Private _BrowseGraphics As List(Of IdentificationClasses.BrowseGraphic)
    ''' <summary>
    ''' Text fields such as this one are never Nothing after construction unless a caller assigns
    ''' Nothing.
    ''' </summary>
    Private _DatasetCredit As String
    Private _SecurityInfo As IdentificationClasses.SecurityInfo
    Private _Environment As String
    ''' <summary>
    ''' Cross-referenced citations; the list starts empty, unlike the single Citation, which exists
    ''' from the start.
    ''' </summary>
    Private _CrossReferences As List(Of [Shared].Citation)

    ''' <summary>
    ''' Starts False and only the Loaded setter changes it; nothing in this class marks the section
    ''' as read.
    ''' </summary>
    Private _Loaded As Boolean
    Private _parent As MetadataMain
    ''' <summary>
    ''' The constructor puts the same MetadataMain in _parent and _Root.
    ''' </summary>
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Citation of the data set.
    ''' </summary>
    Public Property Citation() As [Shared].Citation
        Get
            Return _Citation
        End Get
        Set(ByVal value As [Shared].Citation)
            ' Assigning a new Citation replaces the object; the [Shared].Citation built by the
            ' constructor is dropped.
            _Citation = value
        End Set
    End Property

    Public Property Abstract() As String
        Get
            Return _Abstract
        End Get
        Set(ByVal value As String)
            _Abstract = value
        End Set
    End Property

    Public Property Purpose() As String
        Get
            Return _Purpose
        End Get
        Set(ByVal value As String)
            _Purpose = value
        End Set
    End Property

    Public Property SupplementalInfo() As String
        Get
            Return _SupplementalInfo
        End Get
        Set(ByVal value As String)
            _SupplementalInfo = value
        End Set
    End Property

    ''' <summary>
    ''' Time period of content and its currentness reference.
    ''' </summary>
    Public Property TimePeriod() As [Shared].TimePeriod
        Get
            Return _TimePeriod
        End Get
        Set(ByVal value As [Shared].TimePeriod)
            _TimePeriod = value
        End Set
    End Property

    Public Property Status() As IdentificationClasses.Status
        Get
            Return _Status
        End Get
        Set(ByVal value As IdentificationClasses.Status)
            _Status = value
        End Set
    End Property

    Public Property SpatialDomain() As IdentificationClasses.SpatialDomain
        Get
            Return _SpatialDomain
        End Get
        Set(ByVal value As IdentificationClasses.SpatialDomain)
            _SpatialDomain = value
        End Set
    End Property

    Public Property Keywords() As IdentificationClasses.Keywords
        Get
            Return _Keywords
        End Get
        Set(ByVal value As IdentificationClasses.Keywords)
            _Keywords = value
        End Set
    End Property

    Public Property AccessConstraints() As String
        Get
            Return _AccessConstraints
        End Get
        Set(ByVal value As String)
            _AccessConstraints = value
        End Set
    End Property

    Public Property UseConstraints() As String
        Get
            Return _UseConstraints
        End Get
        Set(ByVal value As String)
            _UseConstraints = value
        End Set
    End Property

    ''' <summary>
    ''' Point of contact for the data set.
    ''' </summary>
    Public Property Contact() As [Shared].Contact
        Get
            Return _Contact
        End Get
        Set(ByVal value As [Shared].Contact)
            _Contact = value
        End Set
    End Property

    Public Property BrowseGraphics() As List(Of IdentificationClasses.BrowseGraphic)
        Get
            ' The live list; adding to it changes this section's browse graphics.
            Return _BrowseGraphics
        End Get
        Set(ByVal value As List(Of IdentificationClasses.BrowseGraphic))
            _BrowseGraphics = value
        End Set
    End Property

    Public Property DatasetCredit() As String
        Get
            Return _DatasetCredit
        End Get
        Set(ByVal value As String)
            _DatasetCredit = value
        End Set
    End Property

    Public Property SecurityInfo() As IdentificationClasses.SecurityInfo
        Get
            Return _SecurityInfo
        End Get
        Set(ByVal value As IdentificationClasses.SecurityInfo)
            ' Assigning a new SecurityInfo does not change the parent stored inside it; it keeps
            ' whatever parent it was built with.
            _SecurityInfo = value
        End Set
    End Property

    ''' <summary>
    ''' Native data set environment.
    ''' </summary>
    Public Property Environment() As String
        Get
            Return _Environment
        End Get
        Set(ByVal value As String)
            _Environment = value
        End Set
    End Property

    Public Property CrossReferences() As List(Of [Shared].Citation)
        Get
            Return _CrossReferences
        End Get
        Set(ByVal value As List(Of [Shared].Citation))
            ' The setter swaps the whole list, so references to the old list no longer affect this
            ' section.
            _CrossReferences = value
        End Set
    End Property

    ''' <summary>
    ''' Flags if data have been read for this section of the metadata.
    ''' </summary>
    Public Property Loaded() As Boolean
        Get
            Return _Loaded
        End Get
        Set(ByVal value As Boolean)
            _Loaded = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' After construction every text field is an empty string and every object and list exists, so
    ''' nested members can be read without a Nothing check until a setter assigns Nothing.
    ''' </summary>
    Public Sub New(ByRef parent As MetadataMain)
        _parent = parent
        ' _Root is set before the children are built because each constructor call below passes
        ' _Root; in the reverse order they would receive Nothing.
        _Root = parent
        _Citation = New [Shared].Citation(False, _Root)
        _Abstract = ""
        _Purpose = ""
        _SupplementalInfo = ""
        _TimePeriod = New [Shared].TimePeriod(_Root)
        _Status = New IdentificationClasses.Status(Me, _Root)
        _SpatialDomain = New IdentificationClasses.SpatialDomain(Me, _Root)
        _Keywords = New IdentificationClasses.Keywords(Me, _Root)
        _AccessConstraints = ""
        _UseConstraints = ""
        _Contact = New [Shared].Contact(_Root)
        _BrowseGraphics = New List(Of IdentificationClasses.BrowseGraphic)
        _DatasetCredit = ""
        _SecurityInfo = New IdentificationClasses.SecurityInfo(Me, _Root)
        _Environment = ""
        ' A new list, not shared with any other section.
        _CrossReferences = New List(Of [Shared].Citation)
        ' Loaded stays False even though every part exists, because no data has been read into
        ' them yet.
        _Loaded = False
    End Sub

#End Region

End Class
End Namespace
