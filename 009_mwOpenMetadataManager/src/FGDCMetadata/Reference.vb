Option Explicit On
Option Strict On

Namespace FGDCMetadata
''' <summary>
''' Metadata reference section under MetadataMain. The text fields start as empty strings and the
''' child objects are built in the constructor, so none of them is Nothing unless a setter is given
''' Nothing.
''' </summary>
Public Class Reference

#Region "Variables"

    Private _MetadataDate As String
    Private _ReviewDate As String
    Private _FutureReviewDate As String
    Private _Contact As [Shared].Contact
    Private _StandardName As String
    Private _StandardVersion As String
    Private _TimeConvention As String
    Private _AccessConstraints As String
    Private _UseConstraints As String

    Private _SecurityInformation As ReferenceClasses.SecurityInformation
    Private _Extensions As List(Of ReferenceClasses.Extension)

    Private _Loaded As Boolean

    Private _parent As MetadataMain
    Private _Root As MetadataMain

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Date that the metadata were created.
    ''' </summary>
    Public Property MetadataDate() As String
        Get
            Return _MetadataDate
        End Get
        Set(ByVal value As String)
            _MetadataDate = value
        End Set
    End Property

    ''' <summary>
    ''' Date that the metadata were last reviewed.
    ''' </summary>
    Public Property ReviewDate() As String
        Get
            Return _ReviewDate
        End Get
        Set(ByVal value As String)
            _ReviewDate = value
        End Set
    End Property

    ''' <summary>
    ''' Date that the metadata should be reviewed.
    ''' </summary>
    Public Property FutureReviewDate() As String
        Get
            Return _FutureReviewDate
        End Get
        Set(ByVal value As String)
            _FutureReviewDate = value
        End Set
    End Property

    ''' <summary>
    ''' Contact information for the organization or person responsible for metadata information, if other than the data set producer(s).
    ''' </summary>
    Public Property Contact() As [Shared].Contact
        Get
            Return _Contact
        End Get
        Set(ByVal value As [Shared].Contact)
            _Contact = value
        End Set
    End Property

    ''' <summary>
    ''' Name of the metadata standard used to document the data set.
    ''' </summary>
    Public Property StandardName() As String
        Get
            Return _StandardName
        End Get
        Set(ByVal value As String)
            _StandardName = value
        End Set
    End Property

    ''' <summary>
    ''' Version (number) of the metadata standard used to document the data set.
    ''' </summary>
    Public Property StandardVersion() As String
        Get
            Return _StandardVersion
        End Get
        Set(ByVal value As String)
            _StandardVersion = value
        End Set
    End Property

    ''' <summary>
    ''' Time convention used in the metadata.
    ''' </summary>
    Public Property TimeConvention() As String
        Get
            Return _TimeConvention
        End Get
        Set(ByVal value As String)
            ' Only these three exact phrases are kept. Any other value, including an empty string,
            ' is ignored without an error and the previous value stays. Once set, the convention
            ' cannot be cleared through this property.
            If value = "local time" Or value = "local time with time differential factor" Or value = "universal time" Then
                _TimeConvention = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Access constraints applied to assure the protection of privacy or intellectual property, and any special restrictions or limitations on obtaining the data set.
    ''' </summary>
    Public Property AccessConstraints() As String
        Get
            Return _AccessConstraints
        End Get
        Set(ByVal value As String)
            _AccessConstraints = value
        End Set
    End Property

    ''' <summary>
    ''' Access constraints applied to assure the protection of privacy or intellectual property, and any special restrictions or limitations on using the data set.
    ''' </summary>
    Public Property UseConstraints() As String
        Get
            Return _UseConstraints
        End Get
        Set(ByVal value As String)
            _UseConstraints = value
        End Set
    End Property

    ''' <summary>
    ''' Handling restrictions imposed on the metadata because of national security, privacy, or other concerns.
    ''' </summary>
    Public Property SecurityInformation() As ReferenceClasses.SecurityInformation
        Get
            Return _SecurityInformation
        End Get
        Set(ByVal value As ReferenceClasses.SecurityInformation)
            _SecurityInformation = value
        End Set
    End Property

    ''' <summary>
    ''' Extension information added to the standard for this metadata record.
    ''' </summary>
    Public Property Extensions() As List(Of ReferenceClasses.Extension)
        Get
            ' Returns the stored list itself, so callers add extensions by changing it. The setter
            ' replaces the list and accepts Nothing.
            Return _Extensions
        End Get
        Set(ByVal value As List(Of ReferenceClasses.Extension))
            _Extensions = value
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
        ' This section sits directly under MetadataMain, so the parent is also the root handed to
        ' the child objects.
        _Root = parent
        _MetadataDate = ""
        _ReviewDate = ""
        _FutureReviewDate = ""
        _Contact = New [Shared].Contact(_Root)
        _StandardName = ""
        _StandardVersion = ""
        _TimeConvention = ""
        _AccessConstraints = ""
        _UseConstraints = ""
        ' Passes Me, so this security block belongs to the reference section and is separate from
        ' the one in the identification section.
        _SecurityInformation = New ReferenceClasses.SecurityInformation(Me, _Root)
        _Extensions = New List(Of ReferenceClasses.Extension)
        ' Stays False until the loading code sets it. Nothing in this class changes it.
        _Loaded = False
    End Sub

#End Region

End Class
End Namespace
