''' <summary>
''' Builds a typed GPX route from the child nodes of a route element. Extensions go to the base
''' class's extension list, and each rtept becomes a clsGPXwaypoint appended in document order.
''' Links go through AddLink, and any other child is copied as text into the string property with
''' the same name. Children with no matching property are ignored. An exception from any child is
''' swallowed, so parsing continues with the next child.
''' </summary>
Public Class clsGPXroute
    Inherits clsGPXbase

    Public Sub New(aXML As Xml.XmlNode)
        For Each lChild As Xml.XmlNode In aXML.ChildNodes
            Try
                Select Case lChild.Name
                    Case "extensions"
                        SetExtensions(lChild)
                    Case "rtept"
                        ' This depends on rteptField already existing through its field
                        ' initializer. If the waypoint constructor throws, that point is dropped
                        ' and the loop moves on.
                        Me.rteptField.Add(New clsGPXwaypoint(lChild))
                    Case "link"
                        AddLink(lChild)
                    Case Else
                        Dim pi As Reflection.PropertyInfo
                        pi = Me.GetType.GetProperty(lChild.Name)
                        If Not (pi Is Nothing) Then
                            ' Values stay raw strings. For example, <number>3</number> stores "3",
                            ' not a number.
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
    Public Property rtept() As List(Of clsGPXwaypoint)
        Get
            Return Me.rteptField
        End Get
        Set(ByVal value As List(Of clsGPXwaypoint))
            Me.rteptField = value
        End Set
    End Property

    ''' <summary>
    ''' The initializer makes rtept an empty list rather than Nothing for a route with no points.
    ''' </summary>
    Private rteptField As New List(Of clsGPXwaypoint)

End Class
