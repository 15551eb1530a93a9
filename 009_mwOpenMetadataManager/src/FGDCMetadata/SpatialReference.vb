Option Explicit On
Option Strict On

Namespace FGDCMetadata
''' <summary>
''' Spatial reference section. Both coordinate systems are created in the constructor, so neither is
''' Nothing unless a setter is given Nothing.
''' </summary>
Public Class SpatialReference

#Region "Variables"

    Private _HorizontalCoordSystem As SpatialReferenceClasses.HorizontalCoordSystem
    Private _VerticalCoordSystem As SpatialReferenceClasses.VerticalCoordSystem

    Private _Loaded As Boolean

    Private _parent As MetadataMain
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Horizontal coordinate system of the data set.
    ''' </summary>
    Public Property HorizontalCoordSystem() As SpatialReferenceClasses.HorizontalCoordSystem
        Get
            Return _HorizontalCoordSystem
        End Get
        Set(ByVal value As SpatialReferenceClasses.HorizontalCoordSystem)
            _HorizontalCoordSystem = value
        End Set
    End Property

    ''' <summary>
    ''' Vertical coordinate system of the data set.
    ''' </summary>
    Public Property VerticalCoordSystem() As SpatialReferenceClasses.VerticalCoordSystem
        Get
            Return _VerticalCoordSystem
        End Get
        Set(ByVal value As SpatialReferenceClasses.VerticalCoordSystem)
            _VerticalCoordSystem = value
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
    ''' Child class of Metadata Class
    ''' </summary>
    ''' <param name="parent">The type of this parameter determines the Root of the child classes</param>
    Public Sub New(ByRef parent As MetadataMain)
        _parent = parent
        ' This section sits directly under MetadataMain, so the same object serves as parent and
        ' root.
        _Root = parent
        _HorizontalCoordSystem = New SpatialReferenceClasses.HorizontalCoordSystem(Me, _Root)
        _VerticalCoordSystem = New SpatialReferenceClasses.VerticalCoordSystem(Me, _Root)
        ' Stays False until the loading code sets it.
        _Loaded = False
    End Sub

#End Region

End Class
End Namespace
