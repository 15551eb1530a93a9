Option Explicit On
Option Strict On

Namespace FGDCMetadata
''' <summary>
''' Data organization section. IndirectSpatialReference is free text. DirectSpatialReference holds
''' the checked method and the raster or point-vector details.
''' </summary>
Public Class DataOrganization

#Region "Variables"

    Private _IndirectSpatialReference As String
    Private _DirectSpatialReference As DataOrganizationClasses.DirectSpatialReference

    Private _Loaded As Boolean

    Private _parent As MetadataMain
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' The basic location or area to identify the geographic location of the data set.
    ''' </summary>
    ''' <remarks>For example: ISO 3166 from the International Organization for Standardization.</remarks>
    Public Property IndirectSpatialReference() As String
        Get
            Return _IndirectSpatialReference
        End Get
        Set(ByVal value As String)
            _IndirectSpatialReference = value
        End Set
    End Property

    ''' <summary>
    ''' Mechanism used to represent spatial information in the dataset.
    ''' </summary>
    ''' <remarks>There are two subelements: Raster and point vector.</remarks>
    Public Property DirectSpatialReference() As DataOrganizationClasses.DirectSpatialReference
        Get
            Return _DirectSpatialReference
        End Get
        Set(ByVal value As DataOrganizationClasses.DirectSpatialReference)
            _DirectSpatialReference = value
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
        ' This section sits directly under MetadataMain, so the parent and the root are the same
        ' object.
        _Root = parent
        _IndirectSpatialReference = ""
        ' Built here so DirectSpatialReference is never Nothing after construction, and its
        ' children get this root for error logging.
        _DirectSpatialReference = New DataOrganizationClasses.DirectSpatialReference(Me, _Root)
        _Loaded = False
    End Sub
#End Region

End Class

End Namespace
