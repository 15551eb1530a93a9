Option Explicit On
Option Strict On

Namespace FGDCMetadata.IdentificationClasses
''' <summary>
''' Handling restrictions for the dataset itself. The three text fields are stored exactly as given,
''' with no check on content.
''' </summary>
Public Class SecurityInfo

#Region "Variables"

    Private _ClassificationSystem As String
    Private _Classification As String
    Private _HandlingDescription As String

    Private _parent As Identification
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

    ''' <summary>
    ''' The fields start as empty strings rather than Nothing. The ByRef arguments are only read, so
    ''' the caller's variables are never reassigned.
    ''' </summary>
    Public Sub New(ByRef parent As Identification, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _ClassificationSystem = ""
        _Classification = ""
        _HandlingDescription = ""
    End Sub

#End Region

End Class
End Namespace
