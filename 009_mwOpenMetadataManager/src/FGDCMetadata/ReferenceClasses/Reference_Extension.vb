Option Explicit On
Option Strict On

Namespace FGDCMetadata.ReferenceClasses
''' <summary>
''' Handling restrictions for the metadata record, as opposed to the dataset. It has the same three
''' free-text fields as the identification version, with no validation.
''' </summary>
Public Class SecurityInformation

#Region "Variables"

    Private _ClassificationSystem As String
    Private _Classification As String
    Private _HandlingDescription As String

    Private _parent As Reference
    Private _Root As MetadataMain

#End Region


#Region "Public Properties"
    ''' <summary>
    ''' Name of the classification system (free text)
    ''' </summary>
    Public Property ClassificationSystem() As String
        Get
            Return _ClassificationSystem
        End Get
        Set(ByVal value As String)
            _ClassificationSystem = value
        End Set
    End Property

    ''' <summary>
    ''' Name of the handling restrictions imposed on the dataset because of national security, privacy, or other concerns.
    ''' </summary>
    Public Property Classification() As String
        Get
            Return _Classification
        End Get
        Set(ByVal value As String)
            _Classification = value
        End Set
    End Property

    ''' <summary>
    ''' Explanation of the application of the handling restriction
    ''' </summary>
    Public Property HandlingDescription() As String
        Get
            Return _HandlingDescription
        End Get
        Set(ByVal value As String)
            _HandlingDescription = value
        End Set
    End Property
#End Region

#Region "Constructors"

    Public Sub New(ByRef parent As Reference, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _ClassificationSystem = ""
        _Classification = ""
        _HandlingDescription = ""
    End Sub

#End Region

End Class

''' <summary>
''' One profile extension. ProfileName is free text, and the links are plain strings with no format
''' check.
''' </summary>
Public Class Extension

#Region "Variables"

    Private _ProfileName As String
    Private _OnlineLinkages As List(Of String)

    Private _parent As Reference
    Private _Root As MetadataMain

#End Region


#Region "Public Properties"
    ''' <summary>
    ''' Name of the metadata profile used.
    ''' </summary>
    Public Property ProfileName() As String
        Get
            Return _ProfileName
        End Get
        Set(ByVal value As String)
            _ProfileName = value
        End Set
    End Property

    ''' <summary>
    ''' Internet address of a file containing descriptions of the names and definitions for the metadata terms used with this profile name.
    ''' </summary>
    ''' <remarks>Linkage should point to a resource (the connection between something and its location).</remarks>
    Public Property OnlineLinkages() As List(Of String)
        Get
            ' Returns the stored list itself, so entries a caller adds go straight into this
            ' extension.
            Return _OnlineLinkages
        End Get
        Set(ByVal value As List(Of String))
            _OnlineLinkages = value
        End Set
    End Property
#End Region

#Region "Constructors"

    Public Sub New(ByRef parent As Reference, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _ProfileName = ""
        ' Starts with an empty list, so callers can add links without checking for Nothing first.
        _OnlineLinkages = New List(Of String)
    End Sub

#End Region

End Class
End Namespace
