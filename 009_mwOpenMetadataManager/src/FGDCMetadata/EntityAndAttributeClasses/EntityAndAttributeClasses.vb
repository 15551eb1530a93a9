Option Explicit On
Option Strict On

Namespace FGDCMetadata.EntityAndAttributeClasses
''' <summary>
''' Entity and attribute overview text and the citations of the detailed descriptions.
''' </summary>
Public Class EntityAttributeOverviewDescription

#Region "Variables"

    ''' <summary>
    ''' Starts as an empty string, so it is never Nothing unless a caller assigns Nothing.
    ''' </summary>
    Private _Overview As String
    ''' <summary>
    ''' Citations of detailed descriptions, kept as plain strings; the list starts empty and accepts
    ''' duplicates.
    ''' </summary>
    Private _DetailCitation As List(Of String)

    ''' <summary>
    ''' The owning section; the root is held separately in _Root.
    ''' </summary>
    Private _parent As EntityAndAttribute
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property Overview() As String
        Get
            Return _Overview
        End Get
        Set(ByVal value As String)
            _Overview = value
        End Set
    End Property

    Public Property DetailCitation() As List(Of String)
        Get
            ' Returns the live list, so callers add citations to it directly.
            Return _DetailCitation
        End Get
        Set(ByVal value As List(Of String))
            _DetailCitation = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' ByRef on these class-typed parameters would let the constructor reassign the caller's
    ''' variables; it only copies the references.
    ''' </summary>
    Public Sub New(ByRef parent As EntityAndAttribute, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' Every field gets a value here, so a new description has empty text and an empty citation
        ' list.
        _Overview = ""
        _DetailCitation = New List(Of String)
    End Sub

#End Region

End Class

''' <summary>
''' Detailed description of one entity type and its attributes.
''' </summary>
Public Class EntityAttributeDetailedDescription

#Region "Variables"

    ''' <summary>
    ''' Created in the constructor, so EntityType is never Nothing on a new description until a
    ''' setter assigns Nothing.
    ''' </summary>
    Private _EntityType As EntityType
    Private _Attributes As List(Of Attribute)

    Private _parent As EntityAndAttribute
    ''' <summary>
    ''' The MetadataMain passed in, forwarded unchanged to the EntityType built in the constructor.
    ''' </summary>
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Assigning a new EntityType does not update that object's parent; its parent is fixed by
    ''' whatever its constructor received.
    ''' </summary>
    Public Property EntityType() As EntityType
        Get
            Return _EntityType
        End Get
        Set(ByVal value As EntityType)
            _EntityType = value
        End Set
    End Property

    Public Property Attributes() As List(Of Attribute)
        Get
            ' The live list; its entries are Attribute objects whose constructor takes this
            ' description as parent.
            Return _Attributes
        End Get
        Set(ByVal value As List(Of Attribute))
            _Attributes = value
        End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New(ByRef parent As EntityAndAttribute, ByRef Root As MetadataMain)
        _parent = parent
        ' Set before EntityType is built, because that call passes _Root; in the reverse order it
        ' would receive Nothing.
        _Root = Root
        ' Me is handed out before _Attributes is set, which does no harm here because EntityType's
        ' constructor only stores the references.
        _EntityType = New EntityType(Me, _Root)
        _Attributes = New List(Of Attribute)
    End Sub

#End Region

End Class

''' <summary>
''' Label, definition and definition source of an entity type.
''' </summary>
Public Class EntityType

#Region "Variables"

    ''' <summary>
    ''' Label, definition and definition source are all free text, each starting as an empty string.
    ''' </summary>
    Private _Label As String
    Private _Definition As String
    Private _DefinitionSource As String

    ''' <summary>
    ''' The detailed description that owns this entity type.
    ''' </summary>
    Private _parent As EntityAttributeDetailedDescription
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property Label() As String
        Get
            Return _Label
        End Get
        Set(ByVal value As String)
            _Label = value
        End Set
    End Property

    Public Property Definition() As String
        Get
            Return _Definition
        End Get
        Set(ByVal value As String)
            _Definition = value
        End Set
    End Property

    Public Property DefinitionSource() As String
        Get
            Return _DefinitionSource
        End Get
        Set(ByVal value As String)
            _DefinitionSource = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Follows the same pattern as the sibling classes: store both references, then set the text to
    ''' empty strings.
    ''' </summary>
    Public Sub New(ByRef parent As EntityAttributeDetailedDescription, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _Label = ""
        _Definition = ""
        _DefinitionSource = ""
    End Sub

#End Region

End Class

''' <summary>
''' One attribute of an entity type. AccuracyInformation holds the attribute value accuracy
''' and its explanation.
''' </summary>
Public Class Attribute

#Region "Variables"

    ''' <summary>
    ''' The first four fields are free text starting as empty strings; only the last three hold
    ''' objects.
    ''' </summary>
    Private _Label As String
    Private _Definition As String
    Private _DefinitionSource As String
    Private _MeasurementFrequency As String
    ''' <summary>
    ''' Built with only the root, unlike the list item types in this file, whose constructors also
    ''' take a parent.
    ''' </summary>
    Private _AccuracyInformation As [Shared].AccuracyItem
    ''' <summary>
    ''' Dates of the attribute values; each AttributeDate is constructed with an Attribute as
    ''' parent.
    ''' </summary>
    Private _DateList As List(Of AttributeDate)
    ''' <summary>
    ''' Domains of the attribute; one Attribute may carry several, each with its own DomainType.
    ''' </summary>
    Private _DomainList As List(Of AttributeDomain)

    Private _parent As EntityAttributeDetailedDescription
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property Label() As String
        Get
            Return _Label
        End Get
        Set(ByVal value As String)
            _Label = value
        End Set
    End Property

    Public Property Definition() As String
        Get
            Return _Definition
        End Get
        Set(ByVal value As String)
            _Definition = value
        End Set
    End Property

    Public Property DefinitionSource() As String
        Get
            Return _DefinitionSource
        End Get
        Set(ByVal value As String)
            _DefinitionSource = value
        End Set
    End Property

    Public Property MeasurementFrequency() As String
        Get
            Return _MeasurementFrequency
        End Get
        Set(ByVal value As String)
            _MeasurementFrequency = value
        End Set
    End Property

    Public Property AccuracyInformation() As [Shared].AccuracyItem
        Get
            Return _AccuracyInformation
        End Get
        Set(ByVal value As [Shared].AccuracyItem)
            _AccuracyInformation = value
        End Set
    End Property

    Public Property DateList() As List(Of AttributeDate)
        Get
            Return _DateList
        End Get
        Set(ByVal value As List(Of AttributeDate))
            _DateList = value
        End Set
    End Property

    Public Property DomainList() As List(Of AttributeDomain)
        Get
            Return _DomainList
        End Get
        Set(ByVal value As List(Of AttributeDomain))
            _DomainList = value
        End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New(ByRef parent As EntityAttributeDetailedDescription, ByRef Root As MetadataMain)
        _parent = parent
        ' Must come before the AccuracyItem is constructed below, which passes _Root; built first,
        ' it would receive Nothing.
        _Root = Root
        _Label = ""
        _Definition = ""
        _DefinitionSource = ""
        _MeasurementFrequency = ""
        ' [Shared] is bracketed because Shared is a Visual Basic keyword, here used as a namespace
        ' name.
        _AccuracyInformation = New [Shared].AccuracyItem(_Root)
        _DateList = New List(Of AttributeDate)
        _DomainList = New List(Of AttributeDomain)
    End Sub

#End Region

End Class

''' <summary>
''' Beginning and ending date of attribute values.
''' </summary>
Public Class AttributeDate

#Region "Variables"

    ''' <summary>
    ''' Dates are kept as text, so this class does no parsing or format check; both start as empty
    ''' strings.
    ''' </summary>
    Private _BeginningDate As String
    Private _EndingDate As String

    ''' <summary>
    ''' The Attribute whose values these dates cover.
    ''' </summary>
    Private _parent As Attribute
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property BeginningDate() As String
        Get
            Return _BeginningDate
        End Get
        Set(ByVal value As String)
            _BeginningDate = value
        End Set
    End Property

    Public Property EndingDate() As String
        Get
            Return _EndingDate
        End Get
        Set(ByVal value As String)
            _EndingDate = value
        End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New(ByRef parent As Attribute, ByRef Root As MetadataMain)
        ' A new date pair holds empty text until a caller fills it in.
        _parent = parent
        _Root = Root
        _BeginningDate = ""
        _EndingDate = ""
    End Sub

#End Region

End Class

''' <summary>
''' One attribute domain. DomainType says which of the four kinds holds its values; all four
''' are built here.
''' </summary>
Public Class AttributeDomain

#Region "Variables"

    ''' <summary>
    ''' Says which holder carries the domain values; the setter does not touch the other holders.
    ''' </summary>
    Private _DomainType As AttributeDomainType
    ''' <summary>
    ''' Enumerated domain values, one entry per value, kept in list order.
    ''' </summary>
    Private _EnumeratedDomains As List(Of AttributeDomainEnumerated)
    Private _RangeDomain As AttributeDomainRange
    Private _CodesetDomain As AttributeDomainCodeset
    ''' <summary>
    ''' Text for a domain whose values cannot be represented; starts empty.
    ''' </summary>
    Private _UnrepresentableDomain As String

    Private _parent As Attribute
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property DomainType() As AttributeDomainType
        Get
            Return _DomainType
        End Get
        Set(ByVal value As AttributeDomainType)
            ' Switching the type leaves all four holders as they are, so switching back finds the
            ' earlier content intact.
            _DomainType = value
        End Set
    End Property

    Public Property EnumeratedDomains() As List(Of AttributeDomainEnumerated)
        Get
            ' The live list; callers add AttributeDomainEnumerated items built with a domain as
            ' parent.
            Return _EnumeratedDomains
        End Get
        Set(ByVal value As List(Of AttributeDomainEnumerated))
            _EnumeratedDomains = value
        End Set
    End Property

    Public Property RangeDomain() As AttributeDomainRange
        Get
            Return _RangeDomain
        End Get
        Set(ByVal value As AttributeDomainRange)
            _RangeDomain = value
        End Set
    End Property

    Public Property CodesetDomain() As AttributeDomainCodeset
        Get
            Return _CodesetDomain
        End Get
        Set(ByVal value As AttributeDomainCodeset)
            _CodesetDomain = value
        End Set
    End Property

    Public Property UnrepresentableDomain() As String
        Get
            Return _UnrepresentableDomain
        End Get
        Set(ByVal value As String)
            _UnrepresentableDomain = value
        End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New(ByRef parent As Attribute, ByRef Root As MetadataMain)
        _parent = parent
        ' Set before the range and codeset objects are built, because those calls pass _Root.
        _Root = Root
        _DomainType = AttributeDomainType.Enumerated
        _EnumeratedDomains = New List(Of AttributeDomainEnumerated)
        ' All four holders exist from the start, whatever DomainType is chosen: an empty list,
        ' blank range and codeset objects, and an empty string; the type itself defaults to
        ' Enumerated.
        _RangeDomain = New AttributeDomainRange(Me, _Root)
        _CodesetDomain = New AttributeDomainCodeset(Me, _Root)
        _UnrepresentableDomain = ""
    End Sub

#End Region

End Class

''' <summary>
''' One value of an enumerated domain with its definition and definition source.
''' </summary>
Public Class AttributeDomainEnumerated

#Region "Variables"

    ''' <summary>
    ''' Value and its definition fields are free text starting empty; nothing here checks that Value
    ''' is unique within a domain's list.
    ''' </summary>
    Private _Value As String
    Private _ValueDefinition As String
    Private _ValueDefinitionSource As String

    ''' <summary>
    ''' The domain passed in as parent at construction.
    ''' </summary>
    Private _parent As AttributeDomain
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property Value() As String
        Get
            Return _Value
        End Get
        Set(ByVal value As String)
            _Value = value
        End Set
    End Property

    Public Property ValueDefinition() As String
        Get
            Return _ValueDefinition
        End Get
        Set(ByVal value As String)
            _ValueDefinition = value
        End Set
    End Property

    Public Property ValueDefinitionSource() As String
        Get
            Return _ValueDefinitionSource
        End Get
        Set(ByVal value As String)
            _ValueDefinitionSource = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' The constructor only stores the references and sets the text to empty; adding the value to
    ''' EnumeratedDomains is left to the caller.
    ''' </summary>
    Public Sub New(ByRef parent As AttributeDomain, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _Value = ""
        _ValueDefinition = ""
        _ValueDefinitionSource = ""
    End Sub

#End Region

End Class

''' <summary>
''' Range domain: minimum, maximum, units of measure and measurement resolution.
''' </summary>
Public Class AttributeDomainRange

#Region "Variables"

    ''' <summary>
    ''' Bounds are text, so no numeric check ties them together: Minimum "10" with Maximum "2" is
    ''' stored as given.
    ''' </summary>
    Private _Minimum As String
    Private _Maximum As String
    ''' <summary>
    ''' Units and resolution are free text as well, starting empty.
    ''' </summary>
    Private _UnitsOfMeasure As String
    Private _MeasurementResolution As String

    Private _parent As AttributeDomain
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property Minimum() As String
        Get
            Return _Minimum
        End Get
        Set(ByVal value As String)
            _Minimum = value
        End Set
    End Property

    Public Property Maximum() As String
        Get
            Return _Maximum
        End Get
        Set(ByVal value As String)
            _Maximum = value
        End Set
    End Property

    Public Property UnitsOfMeasure() As String
        Get
            Return _UnitsOfMeasure
        End Get
        Set(ByVal value As String)
            _UnitsOfMeasure = value
        End Set
    End Property

    Public Property MeasurementResolution() As String
        Get
            Return _MeasurementResolution
        End Get
        Set(ByVal value As String)
            _MeasurementResolution = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' AttributeDomain's constructor calls this with itself as parent, so each new domain starts
    ''' with one range object.
    ''' </summary>
    Public Sub New(ByRef parent As AttributeDomain, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _Minimum = ""
        _Maximum = ""
        _UnitsOfMeasure = ""
        _MeasurementResolution = ""
    End Sub

#End Region

End Class

''' <summary>
''' Codeset domain: the codeset name and its source.
''' </summary>
Public Class AttributeDomainCodeset

#Region "Variables"

    ''' <summary>
    ''' The codeset name and its source, free text starting empty.
    ''' </summary>
    Private _Name As String
    Private _Source As String

    ''' <summary>
    ''' The domain passed in at construction; AttributeDomain's constructor passes itself here.
    ''' </summary>
    Private _parent As AttributeDomain
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Public Property Source() As String
        Get
            Return _Source
        End Get
        Set(ByVal value As String)
            _Source = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Like the range, one is created per AttributeDomain in that class's constructor.
    ''' </summary>
    Public Sub New(ByRef parent As AttributeDomain, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _Name = ""
        _Source = ""
    End Sub

#End Region

End Class
End Namespace
