''' <summary>Prints the routes, tracks and geocaches of the .gpx file named on the command line</summary>
Module GpxExample

    Sub Main(ByVal args() As String)
        Dim lDoc As New XmlDocument
        ' The .gpx path is the first command-line argument; with no argument args(0) throws before
        ' anything is printed.
        lDoc.Load(args(0))
        ' Only direct children of the root element are visited; names other than wpt, rte and trk
        ' match no Case and are skipped without output.
        For Each lNode As XmlNode In lDoc.DocumentElement.ChildNodes
            Select Case lNode.Name
                Case "wpt"
                    Console.WriteLine("Waypoint")
                    PrintPoint(New clsGPXwaypoint(lNode))
                Case "rte"
                    Dim lRoute As New clsGPXroute(lNode)
                    Console.WriteLine("Route " & lRoute.name & ": " & lRoute.rtept.Count & " points")
                    For Each lPoint As clsGPXwaypoint In lRoute.rtept
                        PrintPoint(lPoint)
                    Next
                Case "trk"
                    Dim lTrack As New clsGPXtrack(lNode)
                    Console.WriteLine("Track " & lTrack.name & ": " & lTrack.trkseg.Count & " segments")
                    For Each lSegment As clsGPXtracksegment In lTrack.trkseg
                        For Each lPoint As clsGPXwaypoint In lSegment.trkpt
                            PrintPoint(lPoint)
                        Next
                    Next
            End Select
        Next
    End Sub

    Private Sub PrintPoint(ByVal aPoint As clsGPXwaypoint)
        ' The "s" format prints the sortable form, e.g. 2008-03-13T19:05:57; a point without time
        ' or ele shows the Date and Double defaults.
        Console.WriteLine("  " & aPoint.lat & ", " & aPoint.lon & "  ele " & aPoint.ele & "  " & aPoint.time.ToString("s") & "  " & aPoint.name)
        If aPoint.cache IsNot Nothing Then
            Console.WriteLine("    cache " & aPoint.cache.name & ": " & aPoint.cache.logs.Count & " logs")
        End If
    End Sub

End Module
