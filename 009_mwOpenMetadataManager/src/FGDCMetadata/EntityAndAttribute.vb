Option Explicit On
Option Strict On

Namespace FGDCMetadata
''' <summary>
''' Entity and attribute section: overview descriptions and detailed descriptions, both lists
''' starting empty.
''' </summary>
Public Class EntityAndAttribute

#Region "Variables"

    Private _OverviewDescriptions As List(Of EntityAndAttributeClasses.EntityAttributeOverviewDescription)
    Private _DetailedDescriptions As List(Of EntityAndAttributeClasses.EntityAttributeDetailedDescription)
    ''' <summary>
    ''' Starts False and nothing in this class sets it, so it turns True only when a caller assigns
    ''' Loaded after reading the section.
    ''' </summary>
    Private _Loaded As Boolean
    Private _parent As MetadataMain
    ''' <summary>
    ''' The constructor stores the same MetadataMain here and in _parent.
    ''' </summary>
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"

    Public Property OverviewDescriptions() As List(Of EntityAndAttributeClasses.EntityAttributeOverviewDescription)
        Get
            ' Returns the live list, so adding to it changes this section; the setter swaps the
            ' whole list and accepts Nothing.
            Return _OverviewDescriptions
        End Get
        Set(ByVal value As List(Of EntityAndAttributeClasses.EntityAttributeOverviewDescription))
            _OverviewDescriptions = value
        End Set
    End Property

    Public Property DetailedDescriptions() As List(Of EntityAndAttributeClasses.EntityAttributeDetailedDescription)
        Get
            Return _DetailedDescriptions
        End Get
        Set(ByVal value As List(Of EntityAndAttributeClasses.EntityAttributeDetailedDescription))
            _DetailedDescriptions = value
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
    ''' Both lists exist and are empty after construction, so callers can add entries without a
    ''' Nothing check until a setter assigns Nothing.
    ''' </summary>
    Public Sub New(ByRef parent As MetadataMain)
        _parent = parent
        _Root = parent
        _OverviewDescriptions = New List(Of EntityAndAttributeClasses.EntityAttributeOverviewDescription)
        _DetailedDescriptions = New List(Of EntityAndAttributeClasses.EntityAttributeDetailedDescription)
        ' Loaded starts False even though the lists are ready, because they hold no read data yet.
        _Loaded = False
    End Sub

#End Region

End Class
End Namespace
