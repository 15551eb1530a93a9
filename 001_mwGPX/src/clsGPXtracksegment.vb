' Builds a track segment from its XML node by walking the node's children once. Each trkpt child
' becomes a waypoint object, appended in document order. Extension and link children go to the
' inherited helpers, and any other child is matched to a property by name. A child that throws is
' skipped, so one bad element does not stop the rest.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports System.Reflection
Imports System.Xml

Public Class clsGPXtracksegment
    Inherits clsGPXbase

    ' <trkseg>
    '   <trkpt lat="45.1525570" lon="15.6548245">
    '       <ele>116.851501</ele>
    '       <time>2008-03-13T19:05:57Z</time>
    '   </trkpt>
    '   <trkpt lat="45.1525901" lon="15.6548455">
    '     <ele>116.931717</ele>
    '     <time>2008-03-13T19:05:58Z</time>
    '   </trkpt>
    '   . . .
    ' </trkseg>

    Private trkptField As New List(Of clsGPXwaypoint)

    Public Sub New()
    End Sub

    Public Sub New(ByVal aXML As XmlNode)
        For Each chl As XmlNode In aXML.ChildNodes
            ' The Try sits inside the loop, so a failure drops only the current child.
            Try

                Select Case chl.Name
                    Case "extensions"
                        SetExtensions(chl)

                    Case "link"
                        AddLink(chl)

                    Case "trkpt"
                        trkptField.Add(New clsGPXwaypoint(chl))

                    Case Else
                        Dim pi As PropertyInfo
                        ' The lookup matches the element name exactly. The raw InnerText is then
                        ' assigned, so a property that is not a String makes SetValue throw, the
                        ' Catch swallows it, and the property stays unset.
                        pi = Me.GetType.GetProperty(chl.Name)
                        If pi IsNot Nothing Then
                            pi.SetValue(Me, chl.InnerText, Nothing)
                        End If


                End Select
            Catch ex As Exception

            End Try
        Next

    End Sub

    ''' <summary>
    ''' The setter replaces the list outright, so code holding the old list no longer sees the
    ''' segment's points.
    ''' </summary>
    Public Property trkpt() As List(Of clsGPXwaypoint)
        Get
            Return Me.trkptField
        End Get
        Set(ByVal value As List(Of clsGPXwaypoint))
            Me.trkptField = value
        End Set
    End Property

End Class
