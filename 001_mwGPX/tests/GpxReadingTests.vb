''' <summary>
''' Checks the GPX readers against small XML snippets. FirstNode wraps each snippet in a gpx root
''' that declares the GPX 1.1 default namespace and the groundspeak prefix, and returns the first
''' element, which a reader constructor then consumes. The tests cover a route with links and
''' extensions, point order in a track segment, a default for a missing bounds attribute, and
''' parsing of numbers and dates under a decimal-comma culture. They also read a geocache with logs
''' and check that it survives being written with ToString and read back.
''' </summary>
Public Class GpxReadingTests

    ''' <summary>The first element of the given GPX content, read as a GPX 1.1 file would be</summary>
    Private Shared Function FirstNode(ByVal aXml As String) As XmlNode
        Dim lDoc As New XmlDocument
        ' Without the groundspeak declaration, LoadXml throws on any snippet that uses that
        ' prefix; the default namespace keeps element names unprefixed, so Name is still "wpt" or
        ' "rte".
        lDoc.LoadXml("<gpx xmlns=""http://www.topografix.com/GPX/1/1"" xmlns:groundspeak=""http://www.groundspeak.com/cache/1/0"">" & aXml & "</gpx>")
        Return lDoc.DocumentElement.FirstChild
    End Function

    <Fact>
    Public Sub RouteReadsPointsLinksAndExtensions()
        Dim lRoute As New clsGPXroute(FirstNode(
            "<rte><name>To the square</name><link href=""http://localhost/r.html""><text>Map</text></link>" &
            "<rtept lat=""45.8131"" lon=""15.9772""><ele>122</ele><name>Station</name></rtept>" &
            "<rtept lat=""45.814"" lon=""15.979""><ele>125.5</ele><name>Park</name><sym>Flag</sym>" &
            "<link href=""http://localhost/park.jpg"" /><extensions><color>red</color></extensions></rtept>" &
            "<rtept lat=""45.813"" lon=""15.9775""><name>Square</name></rtept>" &
            "<extensions><area>old town</area></extensions></rte>"))

        Assert.Equal("To the square", lRoute.name)
        Assert.Equal("http://localhost/r.html", lRoute.link(0).href)
        Assert.Equal("Map", lRoute.link(0).text)
        Assert.Contains("<area>old town</area>", lRoute.extensionsString())
        ' Points must come back in document order: Station, Park, Square.
        Assert.Equal({"Station", "Park", "Square"}, lRoute.rtept.Select(Function(p) p.name))
        Dim lPark As clsGPXwaypoint = lRoute.rtept(1)
        Assert.Equal(45.814, lPark.lat)
        Assert.Equal(15.979, lPark.lon)
        Assert.Equal(125.5, lPark.ele)
        Assert.Equal("Flag", lPark.sym)
        Assert.Equal("http://localhost/park.jpg", lPark.link(0).href)
        Assert.Contains("<color>red</color>", lPark.extensionsString())
        ' The first point has no link element, and the test expects link to stay Nothing rather
        ' than become an empty list.
        Assert.Null(lRoute.rtept(0).link)
    End Sub

    <Fact>
    Public Sub TrackSegmentReadsPointsInOrder()
        Dim lTrack As New clsGPXtrack(FirstNode(
            "<trk><name>Morning walk</name><trkseg>" &
            "<trkpt lat=""45.152557"" lon=""15.6548245""><ele>116.85</ele><time>2008-03-13T19:05:57Z</time></trkpt>" &
            "<trkpt lat=""45.1525901"" lon=""15.6548455""><ele>116.93</ele><time>2008-03-13T19:05:58Z</time></trkpt>" &
            "<trkpt lat=""45.152631"" lon=""15.6549012""><ele>117.1</ele><time>2008-03-13T19:06:01Z</time></trkpt>" &
            "</trkseg></trk>"))

        Assert.Equal("Morning walk", lTrack.name)
        Dim lPoints As List(Of clsGPXwaypoint) = lTrack.trkseg.Single().trkpt
        ' Latitudes come from the lat attributes and are compared exactly as Doubles, in document
        ' order.
        Assert.Equal({45.152557, 45.1525901, 45.152631}, lPoints.Select(Function(p) p.lat))
        Assert.Equal(117.1, lPoints(2).ele)
        ' The stamp 19:06:01Z is compared after ToUniversalTime, so a Date stored in local time
        ' still matches.
        Assert.Equal(New DateTime(2008, 3, 13, 19, 6, 1, DateTimeKind.Utc), lPoints(2).time.ToUniversalTime())
    End Sub

    <Fact>
    Public Sub BoundsReadAttributesAndKeepDefaultsForMissingOnes()
        Dim lBounds As New clsGPXbounds(FirstNode("<bounds minlat=""45.8"" minlon=""15.65"" maxlat=""45.82"" />"))

        Assert.Equal(45.8, lBounds.minlat)
        Assert.Equal(15.65, lBounds.minlon)
        Assert.Equal(45.82, lBounds.maxlat)
        ' maxlon is missing from the snippet, so -180.0 is the value clsGPXbounds is expected to
        ' keep.
        Assert.Equal(-180.0, lBounds.maxlon)
    End Sub

    <Fact>
    Public Sub NumbersKeepTheirDotUnderADecimalCommaCulture()
        Dim lCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' Under de-DE the dot is a group separator, so culture-sensitive parsing would turn
        ' "45.815" into 45815; the readers must still give 45.815.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Dim lPoint As New clsGPXwaypoint(FirstNode(
                "<wpt lat=""45.815"" lon=""15.9819""><ele>122.5</ele><time>2008-03-13T19:05:57Z</time>" &
                "<groundspeak:cache id=""1""><groundspeak:difficulty>1.5</groundspeak:difficulty></groundspeak:cache></wpt>"))

            Assert.Equal({45.815, 15.9819, 122.5}, {lPoint.lat, lPoint.lon, lPoint.ele})
            ' 1.5! is a Single literal; 1.5 is exact in binary, so no rounding tolerance is
            ' needed.
            Assert.Equal(1.5!, lPoint.cache.difficulty)
            Assert.Equal(New DateTime(2008, 3, 13, 19, 5, 57, DateTimeKind.Utc), lPoint.time.ToUniversalTime())
        Finally
            ' Restores the thread culture even when an assertion fails, so later tests on the same
            ' thread parse under the original culture.
            Threading.Thread.CurrentThread.CurrentCulture = lCulture
        End Try
    End Sub

    <Fact>
    Public Sub WaypointReadsGeocacheWithLogs()
        Dim lPoint As New clsGPXwaypoint(FirstNode(
            "<wpt lat=""45.815"" lon=""15.9819""><name>GC1XYZ</name>" &
            "<groundspeak:cache id=""1874600"" available=""True"" archived=""False"">" &
            "<groundspeak:name>Old Town Well</groundspeak:name><groundspeak:type>Traditional Cache</groundspeak:type>" &
            "<groundspeak:difficulty>1.5</groundspeak:difficulty>" &
            "<groundspeak:long_description html=""True"">&lt;b&gt;Well&lt;/b&gt; &amp; pump</groundspeak:long_description><groundspeak:logs>" &
            "<groundspeak:log id=""101""><groundspeak:type>Found it</groundspeak:type>" &
            "<groundspeak:finder id=""360547"">ivo</groundspeak:finder></groundspeak:log>" &
            "<groundspeak:log id=""102""><groundspeak:type>Didn't find it</groundspeak:type>" &
            "<groundspeak:finder id=""360548"">mara</groundspeak:finder></groundspeak:log>" &
            "</groundspeak:logs></groundspeak:cache></wpt>"))

        Assert.Equal("GC1XYZ", lPoint.name)
        Dim lCache As clsGroundspeakCache = lPoint.cache
        Assert.Equal("Old Town Well", lCache.name)
        Assert.Equal("Traditional Cache", lCache.cachetype)
        Assert.Equal(1.5!, lCache.difficulty)
        Assert.True(lCache.available)
        Assert.Equal({"101", "102"}, lCache.logs.Select(Function(l) l.logid))
        Assert.Equal("Didn't find it", lCache.logs(1).logtype)
        Assert.Equal("mara", lCache.logs(1).logfinder)
        ' The finder element's text is the finder name, and its id attribute is the finder id.
        Assert.Equal("360548", lCache.logs(1).logfinderid)

        ' Written out and read back, the cache keeps both logs and its description's markup as text.
        Dim lWritten As New clsGroundspeakCache(FirstNode(lCache.ToString()))
        ' FirstNode takes the wrapper's first child, so the read-back cache is the first element
        ' that ToString emits.
        Assert.Equal({"101", "102"}, lWritten.logs.Select(Function(l) l.logid))
        ' In the source, &lt;b&gt; and &amp; decode to <b> and &, so the expected value is the
        ' decoded text.
        Assert.Equal("<b>Well</b> & pump", lWritten.long_description)
    End Sub

End Class
