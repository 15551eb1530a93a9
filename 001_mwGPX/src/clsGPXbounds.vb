' Holds a latitude/longitude rectangle read from a GPX bounds element. Both constructors start
' with each minimum above its maximum (minlat 90, maxlat -90, minlon 180, maxlon -180), so a box
' that was never filled is inverted. The XML constructor maps each attribute by name through
' clsGPXbase.SetSomething, which parses numbers with the invariant culture.
Imports System.Xml

''' <summary>Reprsents a region that can be requested, eagerly read</summary>
Public Class clsGPXbounds
    Implements ICloneable

    ''' <summary>Initialize to known bad minMax values</summary>
    Public Sub New()
        minlatField = 90.0
        minlonField = 180.0
        maxlatField = -90.0
        maxlonField = -180.0
    End Sub

    ''' <summary>Read bounds XML node</summary>
    ''' <param name="aXML"></param>
    Public Sub New(aXML As XmlNode)
        minlatField = 90.0
        minlonField = 180.0
        maxlatField = -90.0
        maxlonField = -180.0
        ' Attribute names must match a property name exactly. For example, minlat="42.5" sets
        ' minlat to 42.5. An attribute with no matching property, or with text that can't be
        ' parsed, makes SetSomething return False, and that field keeps its initial value.
        For Each lNode As XmlAttribute In aXML.Attributes
            clsGPXbase.SetSomething(Me, lNode.Name, lNode.InnerXml)
        Next
    End Sub

    ''' <summary>Clone a bounds</summary>
    ''' <returns>Copy of Bounds</returns>
    ''' <remarks>Used internally</remarks>
    Public Function Clone() As Object Implements ICloneable.Clone
        ' A shallow copy is enough here, because all four fields are Doubles.
        Return Me.MemberwiseClone()
    End Function

    '''<remarks/>
    Public Property minlat() As Double
        Get
            Return Me.minlatField
        End Get
        Set(ByVal value As Double)
            Me.minlatField = value
        End Set
    End Property

    Private minlatField As Double

    '''<remarks/>
    Public Property minlon() As Double
        Get
            Return Me.minlonField
        End Get
        Set(ByVal value As Double)
            Me.minlonField = value
        End Set
    End Property

    Private minlonField As Double

    '''<remarks/>
    Public Property maxlat() As Double
        Get
            Return Me.maxlatField
        End Get
        Set(ByVal value As Double)
            Me.maxlatField = value
        End Set
    End Property

    Private maxlatField As Double

    '''<remarks/>
    Public Property maxlon() As Double
        Get
            Return Me.maxlonField
        End Get
        Set(ByVal value As Double)
            Me.maxlonField = value
        End Set
    End Property

    Private maxlonField As Double

    ''' <summary>quick text description for debugging</summary>
    ''' <returns></returns>
    Public Overrides Function ToString() As String
        ' Longitude comes before latitude in each pair. For example, a default box prints as
        ' (180.000, 90.000) (-180.000, -90.000).
        Return "(" & Format(minlonField, "0.000") & ", " & Format(minlatField, "0.000") & ") (" &
               Format(maxlonField, "0.000") & ", " & Format(maxlatField, "0.000") & ")"
    End Function
End Class
