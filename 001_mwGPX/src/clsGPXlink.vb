' Holds one GPX link: its href attribute plus optional text and type children. The constructor
' fills it by reflection, and ToString writes it back out. clsGPXbase.AddLink builds these
' objects, and linkString joins their ToString output.
Imports System.Xml.Serialization

Public Class clsGPXlink
    ''' <summary>
    ''' The href attribute and the child elements are matched by exact name to properties, and
    ''' their inner text is copied as is.
    ''' </summary>
    Public Sub New(aXML As Xml.XmlNode)
        For Each lAttribute As Xml.XmlAttribute In aXML.Attributes
            clsGPXbase.SetSomething(Me, lAttribute.Name, lAttribute.InnerText)
        Next

        ' Each child element is assigned as a string straight to the property with the same name.
        ' A child with no matching property is skipped, and the empty Catch swallows any failure,
        ' so one bad child does not stop the rest.
        For Each lChild As Xml.XmlNode In aXML.ChildNodes
            Try
                Dim pi As Reflection.PropertyInfo
                pi = Me.GetType.GetProperty(lChild.Name)
                If Not (pi Is Nothing) Then
                    pi.SetValue(Me, lChild.InnerText, Nothing)
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    Private textField As String

    Private typeField As String

    Private hrefField As String

    '''<remarks/>
    Public Property text() As String
        Get
            Return Me.textField
        End Get
        Set(ByVal value As String)
            Me.textField = value
        End Set
    End Property

    '''<remarks/>
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set(ByVal value As String)
            Me.typeField = value
        End Set
    End Property

    '''<remarks/>
    <XmlAttribute(DataType:="anyURI")> _
    Public Property href() As String
        Get
            Return Me.hrefField
        End Get
        Set(ByVal value As String)
            Me.hrefField = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' href is always written, even when it is Nothing, which gives href="". text and type
        ' appear only when they are non-empty. For example, href "a.html" with text "Home" gives
        ' <link href="a.html"><text>Home</text></link>.
        Dim output As String = "<link href=" & Chr(34) & hrefField & Chr(34) & ">"
        If Not (textField Is Nothing) AndAlso (textField.Length > 0) Then
            output &= "<text>" & textField & "</text>"
        End If
        If Not (typeField Is Nothing) AndAlso (typeField.Length > 0) Then
            output &= "<type>" & typeField & "</type>"
        End If
        output &= "</link>"
        Return output
    End Function

End Class
