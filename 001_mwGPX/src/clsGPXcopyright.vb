Imports System.Xml.Serialization
''' <summary>
''' This has no constructor that reads XML. The XmlElement data types only affect XmlSerializer,
''' and year stays a string so gYear text is never parsed as a date.
''' </summary>
Public Class clsGPXcopyright

    '''<remarks/>
    <XmlElement(DataType:="gYear")> _
    Public Property year() As String
        Get
            Return Me.yearField
        End Get
        Set(ByVal value As String)
            Me.yearField = value
        End Set
    End Property

    Private yearField As String

    '''<remarks/>
    <XmlElement(DataType:="anyURI")> _
    Public Property license() As String
        Get
            Return Me.licenseField
        End Get
        Set(ByVal value As String)
            Me.licenseField = value
        End Set
    End Property

    Private licenseField As String

    '''<remarks/>
    Public Property author() As String
        Get
            Return Me.authorField
        End Get
        Set(ByVal value As String)
            Me.authorField = value
        End Set
    End Property

    Private authorField As String
End Class
