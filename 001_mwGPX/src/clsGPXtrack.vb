''' <summary>
'''  Represents more or less a GPX 'track' object
''' Main class for typed reading and writing of gpx files
''' </summary>

Public Class clsGPXtrack
    Inherits clsGPXbase


    ''' <summary>
    ''' Creates an empty named track for writing. trkseg starts as an empty list, so segments can be
    ''' added straight away.
    ''' </summary>
    Public Sub New(aName As String)
        Me.nameField = aName
        trksegField = New List(Of clsGPXtracksegment)
    End Sub

    ''' <summary>
    '''  Read a XmlNode describing a GPX track.  When read, waypoint info -- lat//lon/elev/time -- will be parsed into an array
    ''' </summary>
    ''' <param name="aXML">Node whose children are a GPX track object</param>
    ''' <remarks></remarks>
    Public Sub New(aXML As Xml.XmlNode)
        ' The list must exist before the loop, because each trkseg child is appended to it. A
        ' track with no trkseg children ends up with an empty list rather than Nothing.
        trksegField = New List(Of clsGPXtracksegment)
        For Each lChild As Xml.XmlNode In aXML.ChildNodes
            Try
                ' Names are matched exactly. An extension child replaces an earlier stored
                ' extension with the same tag, via SetExtension. Each trkseg is parsed by
                ' clsGPXtracksegment and kept in document order. A link child is added to the base
                ' class's link list.
                Select Case lChild.Name
                    Case "extensions"
                        SetExtensions(lChild)
                    Case "trkseg"
                        Me.trksegField.Add(New clsGPXtracksegment(lChild))
                    Case "link"
                        AddLink(lChild)
                    Case Else
                        Dim pi As Reflection.PropertyInfo
                        pi = Me.GetType.GetProperty(lChild.Name)
                        If Not (pi Is Nothing) Then
                            ' Other children such as name, cmt, desc, src, number and type are
                            ' stored as raw InnerText. For example, <number>2</number> gives "2".
                            ' Unknown names are ignored, and an exception from any child is
                            ' swallowed, so the remaining children still load.
                            pi.SetValue(Me, lChild.InnerText, Nothing)
                        End If
                End Select
            Catch ex As Exception
            End Try
        Next
    End Sub

    '''<remarks/>
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    Private nameField As String

    '''<remarks/>
    Public Property cmt() As String
        Get
            Return Me.cmtField
        End Get
        Set(ByVal value As String)
            Me.cmtField = value
        End Set
    End Property

    Private cmtField As String

    '''<remarks/>
    Public Property desc() As String
        Get
            Return Me.descField
        End Get
        Set(ByVal value As String)
            Me.descField = value
        End Set
    End Property

    Private descField As String

    '''<remarks/>
    Public Property src() As String
        Get
            Return Me.srcField
        End Get
        Set(ByVal value As String)
            Me.srcField = value
        End Set
    End Property

    Private srcField As String

    '''<remarks/>
    Public Property number() As String
        Get
            Return Me.numberField
        End Get
        Set(ByVal value As String)
            Me.numberField = value
        End Set
    End Property

    Private numberField As String

    '''<remarks/>
    Public Property type() As String
        Get
            Return Me.typeField
        End Get
        Set(ByVal value As String)
            Me.typeField = value
        End Set
    End Property

    Private typeField As String

    '''<remarks/>
    Public Property trkseg() As List(Of clsGPXtracksegment)
        Get
            Return Me.trksegField
        End Get
        Set(ByVal value As List(Of clsGPXtracksegment))
            Me.trksegField = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the route's point list, this field has no initializer. Both constructors assign it,
    ''' but setting trkseg to Nothing leaves it Nothing.
    ''' </summary>
    Private trksegField As List(Of clsGPXtracksegment)
End Class
