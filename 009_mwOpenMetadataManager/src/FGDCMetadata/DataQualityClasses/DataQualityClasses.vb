' Defines the object tree under the data-quality section: accuracy descriptions with lists of
' quantitative items, and a lineage made of source descriptions and processing steps. Each
' constructor receives its direct owner and the root MetadataMain and stores both. It then eagerly
' creates its child objects and empty lists, passing the same root down, so a freshly built tree
' has no Nothing members. List properties hand out the live list, so callers add and remove items
' in place, while the setters replace the whole list. Only the ScaleDenominator setter checks its
' input, and it reports failures to the root's Errors list rather than throwing.
Namespace FGDCMetadata.DataQualityClasses
Public Class AttributeAccuracy
    Dim _parent As DataQuality
    Dim _Root As MetadataMain

    Private _AttributeAccuracy As String
    Private _QuantAttributeAccuracyList As List(Of [Shared].AccuracyItem)

    Public Sub New(ByRef parent As DataQuality, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' Starts with empty text and an empty list. The getter hands out this list itself, so
        ' callers fill it in place, and the setter replaces it whole.
        Me.AttributeAccuracy = ""
        Me.QuantAttributeAccuracyList = New List(Of [Shared].AccuracyItem)
    End Sub

    Public Property AttributeAccuracy() As String
        Get
            Return _AttributeAccuracy
        End Get
        Set(ByVal Value As String)
            _AttributeAccuracy = Value
        End Set
    End Property

    Public Property QuantAttributeAccuracyList() As List(Of [Shared].AccuracyItem)
        Get
            Return _QuantAttributeAccuracyList
        End Get
        Set(ByVal Value As List(Of [Shared].AccuracyItem))
            _QuantAttributeAccuracyList = Value
        End Set
    End Property
End Class

Public Class PositionalAccuracy
    Dim _parent As DataQuality
    Dim _Root As MetadataMain

    Private _HorizontalAccuracy As HorizontalAccuracy
    Private _VerticalAccuracy As VerticalAccuracy

    Public Sub New(ByRef parent As DataQuality, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' Passes Me rather than the DataQuality owner, so both accuracy objects point back to this
        ' PositionalAccuracy while sharing the same root.
        Me.HorizontalAccuracy = New HorizontalAccuracy(Me, _Root)
        Me.VerticalAccuracy = New VerticalAccuracy(Me, _Root)
    End Sub

    Public Property HorizontalAccuracy() As HorizontalAccuracy
        Get
            Return _HorizontalAccuracy
        End Get
        Set(ByVal Value As HorizontalAccuracy)
            _HorizontalAccuracy = Value
        End Set
    End Property

    Public Property VerticalAccuracy() As VerticalAccuracy
        Get
            Return _VerticalAccuracy
        End Get
        Set(ByVal Value As VerticalAccuracy)
            _VerticalAccuracy = Value
        End Set
    End Property
End Class

''' <summary>
''' Has the same shape as VerticalAccuracy: a free-text description plus a list of quantitative
''' items, both empty after construction.
''' </summary>
Public Class HorizontalAccuracy
    Dim _parent As PositionalAccuracy
    Dim _Root As MetadataMain

    Private _HorizontalAccuracy As String
    Private _QuantHorizontalAccuracyList As List(Of [Shared].AccuracyItem)

    Public Sub New(ByRef parent As PositionalAccuracy, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root

        Me.HorizontalAccuracy = ""
        Me.QuantHorizontalAccuracyList = New List(Of [Shared].AccuracyItem)
    End Sub

    Public Property HorizontalAccuracy() As String
        Get
            Return _HorizontalAccuracy
        End Get
        Set(ByVal Value As String)
            _HorizontalAccuracy = Value
        End Set
    End Property

    Public Property QuantHorizontalAccuracyList() As List(Of [Shared].AccuracyItem)
        Get
            Return _QuantHorizontalAccuracyList
        End Get
        Set(ByVal Value As List(Of [Shared].AccuracyItem))
            _QuantHorizontalAccuracyList = Value
        End Set
    End Property
End Class

Public Class VerticalAccuracy
    Dim _parent As PositionalAccuracy
    Dim _Root As MetadataMain

    Private _VerticalAccuracy As String
    Private _QuantVerticalAccuracyList As List(Of [Shared].AccuracyItem)

    Public Sub New(ByRef parent As PositionalAccuracy, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        Me.VerticalAccuracy = ""
        Me.QuantVerticalAccuracyList = New List(Of [Shared].AccuracyItem)
    End Sub

    Public Property VerticalAccuracy() As String
        Get
            Return _VerticalAccuracy
        End Get
        Set(ByVal Value As String)
            _VerticalAccuracy = Value
        End Set
    End Property

    Public Property QuantVerticalAccuracyList() As List(Of [Shared].AccuracyItem)
        Get
            Return _QuantVerticalAccuracyList
        End Get
        Set(ByVal Value As List(Of [Shared].AccuracyItem))
            _QuantVerticalAccuracyList = Value
        End Set
    End Property
End Class

Public Class Lineage
    Dim _parent As DataQuality
    Dim _Root As MetadataMain

    Private _SourceInformationList As List(Of SourceInformation)
    Private _ProcessStepList As List(Of ProcessStep)

    ''' <summary>
    ''' Both lists start empty. SourceInformation and ProcessStep each take a Lineage as owner in
    ''' their constructors.
    ''' </summary>
    Public Sub New(ByRef parent As DataQuality, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        Me.SourceInformationList = New List(Of SourceInformation)
        Me.ProcessStepList = New List(Of ProcessStep)
    End Sub

    Public Property SourceInformationList() As List(Of SourceInformation)
        Get
            Return _SourceInformationList
        End Get
        Set(ByVal Value As List(Of SourceInformation))
            _SourceInformationList = Value
        End Set
    End Property

    Public Property ProcessStepList() As List(Of ProcessStep)
        Get
            Return _ProcessStepList
        End Get
        Set(ByVal Value As List(Of ProcessStep))
            _ProcessStepList = Value
        End Set
    End Property
End Class

Public Class SourceInformation
    Dim _parent As Lineage
    Dim _Root As MetadataMain

    Private _SourceCitation As [Shared].Citation
    Private _ScaleDenominator As String
    Private _TypeOfSourceMedia As String
    Private _CitationAbbreviation As String
    Private _Contribution As String
    Private _SourceTimePeriod As [Shared].TimePeriod

    ''' <summary>
    ''' Every member is assigned before the constructor returns, so a new source already has a
    ''' citation object, a time period object and no Nothing fields.
    ''' </summary>
    Public Sub New(ByRef parent As Lineage, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root

        Me.SourceCitation = New [Shared].Citation(False, _Root)
        ' The integer 10 is converted to the string "10" and then goes through the
        ' ScaleDenominator setter. It parses to 10, which is greater than 1, so a new source
        ' starts with "10" and logs no error.
        Me.ScaleDenominator = 10
        Me.TypeOfSourceMedia = ""
        Me.CitationAbbreviation = ""
        Me.Contribution = ""
        Me.SourceTimePeriod = New [Shared].TimePeriod(_Root)
    End Sub

    Public Property SourceCitation() As [Shared].Citation
        Get
            Return _SourceCitation
        End Get
        Set(ByVal Value As [Shared].Citation)
            _SourceCitation = Value
        End Set
    End Property

    Public Property ScaleDenominator() As String
        Get
            Return _ScaleDenominator
        End Get
        Set(ByVal Value As String)
            ' Requires a whole number above 1 and keeps the text as given. Integer.Parse uses the
            ' integer number style, so "24000" is kept. "1" and "0" parse but fail the range
            ' check. "24,000", "2.5" and values beyond the Integer range throw and take the Catch
            ' path. Either failure clears the field and logs the same message, while empty or
            ' Nothing clears it silently.
            Try
                If Value <> "" Then
                    Dim Temp As Integer = Integer.Parse(Value)
                    If Temp > 1 Then
                        _ScaleDenominator = Value
                    Else
                        _ScaleDenominator = ""
                        _Root.Errors.Add("The Source Scale Denominator (" & Value & ") must be an integer greater than 1.")
                    End If
                Else
                    _ScaleDenominator = ""
                End If
            Catch ex As Exception
                _ScaleDenominator = ""
                _Root.Errors.Add("The Source Scale Denominator (" & Value & ") must be an integer greater than 1.")
            End Try
        End Set
    End Property

    Public Property TypeOfSourceMedia() As String
        Get
            Return _TypeOfSourceMedia
        End Get
        Set(ByVal Value As String)
            _TypeOfSourceMedia = Value
        End Set
    End Property

    Public Property CitationAbbreviation() As String
        Get
            Return _CitationAbbreviation
        End Get
        Set(ByVal Value As String)
            _CitationAbbreviation = Value
        End Set
    End Property

    Public Property Contribution() As String
        Get
            Return _Contribution
        End Get
        Set(ByVal Value As String)
            _Contribution = Value
        End Set
    End Property

    Public Property SourceTimePeriod() As [Shared].TimePeriod
        Get
            Return _SourceTimePeriod
        End Get
        Set(ByVal Value As [Shared].TimePeriod)
            _SourceTimePeriod = Value
        End Set
    End Property
End Class

Public Class ProcessStep
    Dim _parent As Lineage
    Dim _Root As MetadataMain

    Private _ProcessDecription As String
    ''' <summary>
    ''' Date and time are kept as unparsed text; no format is checked when they are set.
    ''' </summary>
    Private _ProcessDate As String
    Private _ProcessTime As String
    ''' <summary>
    ''' Both lists hold abbreviations as plain strings. Nothing in this class checks them against
    ''' the CitationAbbreviation values of the lineage's sources.
    ''' </summary>
    Private _UsedCitationAbbreviations As List(Of String)
    Private _ProducedCitationAbbreviations As List(Of String)
    Private _ProcessContact As [Shared].Contact

    Public Sub New(ByRef parent As Lineage, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root

        Me.ProcessDecription = ""
        Me.ProcessDate = ""
        Me.ProcessTime = ""
        Me.UsedCitationAbbreviations = New List(Of String)
        Me.ProducedCitationAbbreviations = New List(Of String)
        ' The contact's constructor receives only the root, not this step.
        Me.ProcessContact = New [Shared].Contact(_Root)
    End Sub

    Public Property ProcessDecription() As String
        Get
            Return _ProcessDecription
        End Get
        Set(ByVal Value As String)
            _ProcessDecription = Value
        End Set
    End Property

    Public Property ProcessDate() As String
        Get
            Return _ProcessDate
        End Get
        Set(ByVal Value As String)
            _ProcessDate = Value
        End Set
    End Property

    Public Property ProcessTime() As String
        Get
            Return _ProcessTime
        End Get
        Set(ByVal Value As String)
            _ProcessTime = Value
        End Set
    End Property

    Public Property UsedCitationAbbreviations() As List(Of String)
        Get
            Return _UsedCitationAbbreviations
        End Get
        Set(ByVal Value As List(Of String))
            _UsedCitationAbbreviations = Value
        End Set
    End Property

    Public Property ProducedCitationAbbreviations() As List(Of String)
        Get
            Return _ProducedCitationAbbreviations
        End Get
        Set(ByVal Value As List(Of String))
            _ProducedCitationAbbreviations = Value
        End Set
    End Property

    Public Property ProcessContact() As [Shared].Contact
        Get
            Return _ProcessContact
        End Get
        Set(ByVal Value As [Shared].Contact)
            _ProcessContact = Value
        End Set
    End Property
End Class
End Namespace
