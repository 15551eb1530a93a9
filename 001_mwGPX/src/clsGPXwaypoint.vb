''' <summary>
'''  Represents a GPX waypoint: a 'wpt', or a route's 'rtept' or a track segment's 'trkpt'
''' </summary>
Public Class clsGPXwaypoint
    Inherits clsGPXbase

    ''' <summary>
    ''' Read a XmlNode describing a GPX waypoint. lat and lon come from its attributes, the other
    ''' children go to the property of the same name; a geocache becomes a clsGroundspeakCache.
    ''' </summary>
    ''' <param name="aXML">Node whose attributes and children are a GPX waypoint</param>
    Public Sub New(aXML As Xml.XmlNode)
        For Each lAttribute As Xml.XmlAttribute In aXML.Attributes
            SetSomething(Me, lAttribute.Name, lAttribute.InnerXml)
        Next
        For Each lChild As Xml.XmlNode In aXML.ChildNodes
            Try
                Select Case lChild.Name
                    Case "extensions"
                        SetExtensions(lChild)
                    Case "link"
                        AddLink(lChild)
                    Case "groundspeak:cache"
                        Me.cacheField = New clsGroundspeakCache(lChild)
                    Case Else
                        ' ele becomes a Double and time a Date; unknown tags are ignored.
                        SetSomething(Me, lChild.Name, lChild.InnerText)
                End Select
            Catch ex As Exception
            End Try
        Next
    End Sub

    '''<remarks/>
    Public Property lat() As Double
        Get
            Return Me.latField
        End Get
        Set(ByVal value As Double)
            Me.latField = value
        End Set
    End Property

    Private latField As Double

    '''<remarks/>
    Public Property lon() As Double
        Get
            Return Me.lonField
        End Get
        Set(ByVal value As Double)
            Me.lonField = value
        End Set
    End Property

    Private lonField As Double

    '''<remarks/>
    Public Property ele() As Double
        Get
            Return Me.eleField
        End Get
        Set(ByVal value As Double)
            Me.eleField = value
        End Set
    End Property

    Private eleField As Double

    '''<remarks/>
    Public Property time() As Date
        Get
            Return Me.timeField
        End Get
        Set(ByVal value As Date)
            Me.timeField = value
        End Set
    End Property

    Private timeField As Date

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
    Public Property sym() As String
        Get
            Return Me.symField
        End Get
        Set(ByVal value As String)
            Me.symField = value
        End Set
    End Property

    Private symField As String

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
    Public Property cache() As clsGroundspeakCache
        Get
            Return Me.cacheField
        End Get
        Set(ByVal value As clsGroundspeakCache)
            Me.cacheField = value
        End Set
    End Property

    Private cacheField As clsGroundspeakCache
End Class
