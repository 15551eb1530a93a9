' Reads FGDC-style spatial reference XML into the metadata model. Each routine looks for one
' projection or grid element as a direct child of the node it is given. If it finds one, it clears
' the target's SystemDefinitionValues, sets the matching type enum and appends the InnerText of
' each parameter child in a fixed order. The values stay strings and are positional, so any reader
' of SystemDefinitionValues depends on the exact append order used here. PopulateMapProjSystem
' drives the map projection routines in sequence, while the two grid routines each handle one grid
' element. A routine whose element is absent leaves its target untouched.
Option Strict On

Imports System.Windows.Forms
Imports System.Xml
Imports MapWinGIS
Imports mwOpenMetadataManager.FGDCMetadata.MetadataProject
Imports mwOpenMetadataManager.FGDCMetadata.SpatialReferenceClasses

Namespace FGDCMetadata
Partial Public Class MetadataMain


#Region "Spatial Ref and Grid Coord Systems"
    ''' <summary>
    ''' Populates the Grid Coord System Data for the Spatial Reference class from the XML node.
    ''' </summary>
    ''' <param name="gridXML"></param>
    ''' <param name="gridCoord"></param>
    ''' <remarks></remarks>
    Private Sub PopulateGridStatePlane(ByRef gridXML As XmlNode, ByRef gridCoord As GridCoordinateSystem)

        Dim subXML As XmlNode
        Dim subXMLNodes As XmlNodeList

        ' A relative XPath name matches only direct children named spcs and returns the first one
        ' or Nothing. When it is Nothing the method changes nothing, so any grid definition
        ' already on gridCoord survives.
        Dim Node As XmlNode = gridXML.SelectSingleNode("spcs")
        If (Node IsNot Nothing) Then

            ' Clearing here makes the list hold only this zone's values, in the order appended
            ' below. For a two-parallel Lambert zone the result is 7 entries: zone, parallel 1,
            ' parallel 2, longcm, latprjo, feast, fnorth.
            gridCoord.SystemDefinitionValues.Clear()
            gridCoord.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem

            'State Plane Coordinate System
            subXML = Node.SelectSingleNode("spcszone")
            ' When present, the zone is entry 0. If it is missing, every later value moves down
            ' one position.
            If (subXML IsNot Nothing) Then
                gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            End If
            'Lambert Conformal Conic
            subXMLNodes = Node.SelectNodes("lambertc/stdparll")
            ' All stdparll children are appended before longcm, in document order. The state plane
            ' subtype is set by longcm, not by the parallels, so parallels without a longcm are
            ' still added while GridSystemStatePlaneType keeps its previous value.
            If (subXMLNodes IsNot Nothing And subXMLNodes.Count > 0) Then
                For i As Integer = 0 To subXMLNodes.Count - 1
                    gridCoord.SystemDefinitionValues.Add(subXMLNodes(i).InnerText)
                Next
            End If
            subXML = Node.SelectSingleNode("lambertc/longcm")
            If (subXML IsNot Nothing) Then
                ' The Lambert subtype is chosen only by the presence of the central meridian. It
                ' is set before that value is appended, but the order has no effect on the list.
                gridCoord.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.LambertConformalConic
                gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            End If
            subXML = Node.SelectSingleNode("lambertc/latprjo")
            If (subXML IsNot Nothing) Then
                gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            End If
            subXML = Node.SelectSingleNode("lambertc/feast")
            If (subXML IsNot Nothing) Then
                gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            End If
            subXML = Node.SelectSingleNode("lambertc/fnorth")
            If (subXML IsNot Nothing) Then
                gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            End If

            'Transverse Mercator
            subXML = Node.SelectSingleNode("transmer/sfctrmer")
            ' Each sub-projection block runs whether or not an earlier block matched. If one spcs
            ' held both lambertc and transmer children, values from both would go into the same
            ' list, and the subtype would end as the last marker found in this sequence.
            If subXML IsNot Nothing Then
                gridCoord.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.TransverseMercator
                ' Transverse Mercator contributes up to five values: scale factor, longcm,
                ' latprjo, feast, fnorth. With a zone that makes at most six entries.
                gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            End If
            subXML = Node.SelectSingleNode("transmer/longcm")
            If subXML IsNot Nothing Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("transmer/latprjo")
            If subXML IsNot Nothing Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("transmer/feast")
            If subXML IsNot Nothing Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("transmer/fnorth")
            If subXML IsNot Nothing Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)

            'Oblique Mercator
            subXML = Node.SelectSingleNode("obqmerc/sfctrlin")
            If subXML IsNot Nothing Then
                gridCoord.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.ObliqueMercator
                gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            End If

            ' The oblique line is described either by azimuth (an angle plus a point longitude) or
            ' by two points. GridSystemObliqueMercatorLineType records which form was found so the
            ' flat list can be read correctly.
            subXML = Node.SelectSingleNode("obqmerc/obqlazim/azimangl")
            If subXML IsNot Nothing Then
                gridCoord.GridSystemObliqueMercatorLineType = GridCoordSystemObliqueMercatorLineType.Azimuth
                gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            End If
            subXML = Node.SelectSingleNode("obqmerc/obqlazim/azimptl")
            If subXML IsNot Nothing Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)

            ' The point form is recorded only when at least one obqllat exists. All latitudes are
            ' appended as a block before any longitude, so two points give lat1, lat2, long1,
            ' long2 rather than interleaved pairs.
            subXMLNodes = Node.SelectNodes("obqmerc/obqlpt/obqllat")
            If (subXMLNodes IsNot Nothing And subXMLNodes.Count > 0) Then
                gridCoord.GridSystemObliqueMercatorLineType = GridCoordSystemObliqueMercatorLineType.Point
                For j As Integer = 0 To subXMLNodes.Count - 1
                    gridCoord.SystemDefinitionValues.Add(subXMLNodes(j).InnerText)
                Next
            End If

            subXMLNodes = Node.SelectNodes("obqmerc/obqlpt/obqllong")
            ' With no obqllong children the list is empty and the loop runs zero times, so nothing
            ' is appended.
            If (subXMLNodes IsNot Nothing) Then
                For j As Integer = 0 To subXMLNodes.Count - 1
                    gridCoord.SystemDefinitionValues.Add(subXMLNodes(j).InnerText)
                Next
            End If

            subXML = Node.SelectSingleNode("obqmerc/latprjo")
            If (subXML IsNot Nothing) Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("obqmerc/feast")
            If (subXML IsNot Nothing) Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("obqmerc/fnorth")
            If (subXML IsNot Nothing) Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)

            'Polyconic
            subXML = Node.SelectSingleNode("polycon/latprjo")
            ' In this grid form the polyconic origin latitude comes first and the central meridian
            ' second. This is the opposite of the map projection version,
            ' PopulateMapProjPolyconic.
            If subXML IsNot Nothing Then
                gridCoord.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.PolyConic
                gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            End If
            subXML = Node.SelectSingleNode("polycon/longcm")
            If subXML IsNot Nothing Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("polycon/feast")
            If subXML IsNot Nothing Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("polycon/fnorth")
            If subXML IsNot Nothing Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
        End If

    End Sub

    ''' <summary>
    ''' Fills gridCoord from an arcsys child for the ARC coordinate system. As with the state plane
    ''' routine, it clears and overwrites the values only when that child exists, starting with the
    ''' zone and then the equirectangular or azimuthal equidistant parameters.
    ''' </summary>
    Private Sub PopulateGridARC(ByRef gridXML As XmlNode, ByRef gridCoord As GridCoordinateSystem)

        Dim subXML As XmlNode
        ' When there is no arcsys child, the method returns without clearing, so a state plane
        ' result written by PopulateGridStatePlane on the same object is kept.
        Dim Node As XmlNode = gridXML.SelectSingleNode("arcsys")
        If (Node IsNot Nothing) Then

            gridCoord.SystemDefinitionValues.Clear()
            gridCoord.GridSystemType = GridCoordSystemType.ARCCoordinateSystem

            ' The ARC zone is entry 0 when present, and every later index depends on it.
            subXML = Node.SelectSingleNode("arczone")
            If (subXML IsNot Nothing) Then
                gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            End If

            'Equirectangular
            subXML = Node.SelectSingleNode("equirect/stdparll")
            ' Only the first stdparll is read here because SelectSingleNode is used. Its presence
            ' alone selects the Equirectangular subtype, giving at most four values after the
            ' zone.
            If (subXML IsNot Nothing) Then
                gridCoord.GridCoordARCCoordType = GridCoordSystemARCCoordType.Equirectangular
                gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            End If

            subXML = Node.SelectSingleNode("equirect/longcm")
            If (subXML IsNot Nothing) Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("equirect/feast")
            If (subXML IsNot Nothing) Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("equirect/fnorth")
            If (subXML IsNot Nothing) Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)

            'Azimuthal Equidistant
            subXML = Node.SelectSingleNode("azimequi/longcm")
            ' Azimuthal Equidistant is chosen by its central meridian. If equirect and azimequi
            ' were both present, both value sets would be appended and the type would end as
            ' AzimuthalEquidistant because this block runs second.
            If (subXML IsNot Nothing) Then
                gridCoord.GridCoordARCCoordType = GridCoordSystemARCCoordType.AzimuthalEquidistant
                gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            End If

            subXML = Node.SelectSingleNode("azimequi/latprjo")
            If (subXML IsNot Nothing) Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("azimequi/feast")
            If (subXML IsNot Nothing) Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("azimequi/fnorth")
            If (subXML IsNot Nothing) Then gridCoord.SystemDefinitionValues.Add(subXML.InnerText)

        End If

    End Sub

    ''' <summary>
    ''' Populates the Map Projection system data structures.  For report writing and general correctness.
    ''' </summary>
    ''' <param name="mapProjXML"></param>
    ''' <param name="mapProj"></param>
    ''' <remarks></remarks>
    Private Sub PopulateMapProjSystem(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim Node As XmlNode

        ' The projection name is copied as given. It is set independently of the projection
        ' elements and is not cleared when a later routine resets the values.
        Node = mapProjXML.SelectSingleNode("mapprojn")
        If (Node IsNot Nothing) Then
            mapProj.SystemName = Node.InnerText
        End If

        ' A free-text projection becomes a single value at index 0 with type OtherProjection. A
        ' specific projection element found by the calls below clears the list and replaces both
        ' the value and the type.
        Node = mapProjXML.SelectSingleNode("otherprj")
        If (Node IsNot Nothing) Then
            mapProj.SystemDefinitionValues.Clear()
            mapProj.SystemDefinitionValues.Add(Node.InnerText)
            mapProj.MapProjectionType = MapProjectionSystemType.OtherProjection
        End If

        ' Each routine below only acts when its own element is present, and each one clears the
        ' list first. If several projection elements were present, the last matching routine in
        ' this sequence would decide MapProjectionType and the values, so reordering these calls
        ' changes the result.
        PopulateMapProjAlbers(mapProjXML, mapProj)
        PopulateMapProjAzimuth(mapProjXML, mapProj)
        PopulateMapProjEquiConic(mapProjXML, mapProj)
        PopulateMapProjEquirect(mapProjXML, mapProj)
        PopulateMapProjPerspective(mapProjXML, mapProj)
        PopulateMapProjGnomonic(mapProjXML, mapProj)
        PopulateMapProjLambertEqualArea(mapProjXML, mapProj)
        PopulateMapProjLambertConformal(mapProjXML, mapProj)
        PopulateMapProjMercator(mapProjXML, mapProj)
        PopulateMapProjAlaskaStereographic(mapProjXML, mapProj)
        PopulateMapProjMillerCylindrical(mapProjXML, mapProj)
        PopulateMapProjObliqueMercator(mapProjXML, mapProj)
        PopulateMapProjOrthographic(mapProjXML, mapProj)
        PopulateMapProjPolarStereographic(mapProjXML, mapProj)
        PopulateMapProjPolyconic(mapProjXML, mapProj)
        PopulateMapProjRobinson(mapProjXML, mapProj)
        PopulateMapProjSinusoidal(mapProjXML, mapProj)
        PopulateMapProjLandsat(mapProjXML, mapProj)
        PopulateMapProjStereographic(mapProjXML, mapProj)
        PopulateMapProjTransverseMercator(mapProjXML, mapProj)
        PopulateMapProjVanDerGrintent(mapProjXML, mapProj)
        ' Runs last, after the projection type and values have been settled by the calls above.
        PopulateMapProjParameters(mapProjXML, mapProj)


    End Sub

    ''' <summary>
    ''' Reads an albers child into up to two parallels followed by longcm, latprjo, feast and
    ''' fnorth.
    ''' </summary>
    Private Sub PopulateMapProjAlbers(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim subXMLNodes As XmlNodeList
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("albers")

        If (Node IsNot Nothing) Then
            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.AlbersConicalEqualArea

            ' Every stdparll child is taken, so later indices shift with the parallel count. With
            ' two parallels longcm is at index 2; with one it is at index 1.
            subXMLNodes = Node.SelectNodes("stdparll")
            If (subXMLNodes IsNot Nothing And subXMLNodes.Count > 0) Then
                For i As Integer = 0 To subXMLNodes.Count - 1
                    mapProj.SystemDefinitionValues.Add(subXMLNodes(i).InnerText)
                Next
            End If

            subXML = Node.SelectSingleNode("longcm")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("latprjo")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)

        End If


    End Sub

    ''' <summary>
    ''' Reads an azimequi child into up to four values: central meridian, origin latitude, false
    ''' easting, false northing.
    ''' </summary>
    Private Sub PopulateMapProjAzimuth(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim Node As XmlNode = mapProjXML.SelectSingleNode("azimequi")
        Dim subXML As XmlNode

        If (Node IsNot Nothing) Then

            ' The Clear discards any values from otherprj or albers, since this call comes after
            ' them in PopulateMapProjSystem.
            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.AzimuthalEquidistant

            subXML = Node.SelectSingleNode("longcm")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("latprjo")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same layout as Albers: all standard parallels first, then longcm, latprjo, feast
    ''' and fnorth, under the EquidistantConic type.
    ''' </summary>
    Private Sub PopulateMapProjEquiConic(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim subXMLNodes As XmlNodeList
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("equicon")

        If (Node IsNot Nothing) Then
            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.EquidistantConic

            ' As in Albers, one or two parallels shift the position of the central meridian that
            ' follows.
            subXMLNodes = Node.SelectNodes("stdparll")
            If (subXMLNodes IsNot Nothing And subXMLNodes.Count > 0) Then
                For i As Integer = 0 To subXMLNodes.Count - 1
                    mapProj.SystemDefinitionValues.Add(subXMLNodes(i).InnerText)
                Next
            End If

            subXML = Node.SelectSingleNode("longcm")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("latprjo")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
        End If

    End Sub

    Private Sub PopulateMapProjEquirect(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("equirect")

        'Equi-Rectangular
        If (Node IsNot Nothing) Then

            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.Equirectangular

            ' SelectSingleNode takes only the first stdparll, so unlike the conic routines this
            ' projection stores at most one parallel at index 0.
            subXML = Node.SelectSingleNode("stdparll")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("longcm")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
        End If

    End Sub

    ''' <summary>
    ''' Reads a gvnsp child for the General Vertical Near-sided Perspective projection.
    ''' </summary>
    Private Sub PopulateMapProjPerspective(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("gvnsp")

        'General Vertical Near-sided Perspective
        If (Node IsNot Nothing) Then
            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.GeneralVerticalNearsidedPerspective

            ' The perspective height is entry 0. The centre is given by longpc and latprjc rather
            ' than longcm and latprjo, so the list can hold up to five values.
            subXML = Node.SelectSingleNode("heightpt")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("longpc")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("latprjc")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)

        End If

    End Sub

    ''' <summary>
    ''' Reads a gnomonic child. It uses the centre-of-projection pair longpc and latprjc, then false
    ''' easting and northing, for at most four values.
    ''' </summary>
    Private Sub PopulateMapProjGnomonic(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("gnomonic")
        'Gnomonic
        If (Node IsNot Nothing) Then
            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.Gnomonic

            subXML = Node.SelectSingleNode("longpc")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("latprjc")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
        End If

    End Sub


    ''' <summary>
    ''' Reads a lamberta child into the same four-slot centre layout as Gnomonic, under the
    ''' LambertAzimuthalEqualArea type.
    ''' </summary>
    Private Sub PopulateMapProjLambertEqualArea(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("lamberta")

        'Lambert Azimuthal Equal-Area
        If (Node IsNot Nothing) Then
            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.LambertAzimuthalEqualArea

            subXML = Node.SelectSingleNode("longpc")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("latprjc")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
        End If

    End Sub

    ''' <summary>
    ''' Reads a lambertc child into all standard parallels followed by longcm, latprjo, feast and
    ''' fnorth.
    ''' </summary>
    Private Sub PopulateMapProjLambertConformal(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim subXMLNodes As XmlNodeList
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("lambertc")

        'Lambert Conformal Conic
        If (Node IsNot Nothing) Then

            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.LambertConformalConic

            ' With two parallels the full list is seven entries. A missing parallel or value
            ' shifts every later index.
            subXMLNodes = Node.SelectNodes("stdparll")
            If (subXMLNodes IsNot Nothing And subXMLNodes.Count > 0) Then
                For i As Integer = 0 To subXMLNodes.Count - 1
                    mapProj.SystemDefinitionValues.Add(subXMLNodes(i).InnerText)
                Next
            End If

            subXML = Node.SelectSingleNode("longcm")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("latprjo")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)

        End If

    End Sub

    ''' <summary>
    ''' Reads a mercator child that is defined either by a standard parallel or by a scale factor at
    ''' the equator. MapProjectionMercatorType records which one was found.
    ''' </summary>
    Private Sub PopulateMapProjMercator(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("mercator")
        'Mercator
        If (Node IsNot Nothing) Then

            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.Mercator

            subXML = Node.SelectSingleNode("stdparll")
            If (subXML IsNot Nothing) Then
                mapProj.MapProjectionMercatorType = MapProjectionSystemMercatorType.StandardParallel
                mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            End If

            ' Both variants are checked independently. If both children were present, both values
            ' would be appended (parallel first) and the type would end as ScaleFactorAtEquator,
            ' giving five entries instead of four.
            subXML = Node.SelectSingleNode("sfequat")
            If (subXML IsNot Nothing) Then
                mapProj.MapProjectionMercatorType = MapProjectionSystemMercatorType.ScaleFactorAtEquator
                mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            End If
            subXML = Node.SelectSingleNode("longcm")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)

        End If

    End Sub


    ''' <summary>
    ''' Reads a modsak child, which carries only false easting and northing, so the list holds at
    ''' most two values.
    ''' </summary>
    Private Sub PopulateMapProjAlaskaStereographic(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("modsak")

        'Modified Stereographic for Alaska
        If (Node IsNot Nothing) Then
            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.ModifiedStereographicForAlaska

            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
        End If

    End Sub

    ''' <summary>
    ''' Reads a miller child into central meridian, false easting and false northing, for at most
    ''' three values.
    ''' </summary>
    Private Sub PopulateMapProjMillerCylindrical(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("miller")

        'Miller Cylindrical
        If (Node IsNot Nothing) Then
            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.MillerCylindrical

            subXML = Node.SelectSingleNode("longcm")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
        End If

    End Sub

    ''' <summary>
    ''' Reads an obqmerc child. The scale factor comes first, then either the azimuth form or the
    ''' two-point form, and finally latprjo, feast and fnorth.
    ''' </summary>
    Private Sub PopulateMapProjObliqueMercator(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim subXMLNodes As XmlNodeList
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("obqmerc")

        'Oblique Mercator
        If (Node IsNot Nothing) Then

            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.ObliqueMercator

            ' The scale factor is entry 0 when present. Unlike the grid version, it does not by
            ' itself set any subtype.
            subXML = Node.SelectSingleNode("sfctrlin")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)

            ' The azimuth form stores the angle and then the point longitude, and marks the line
            ' type as Azimuth.
            subXML = Node.SelectSingleNode("obqlazim/azimangl")
            If (subXML IsNot Nothing) Then
                mapProj.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Azimuth
                mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            End If

            subXML = Node.SelectSingleNode("obqlazim/azimptl")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)

            ' The point form is recorded only when at least one obqllat exists. Latitudes are
            ' appended as one block before longitudes, so two points give scale, lat1, lat2,
            ' long1, long2 before the remaining values.
            subXMLNodes = Node.SelectNodes("obqlpt/obqllat")
            If (subXMLNodes IsNot Nothing And subXMLNodes.Count > 0) Then
                mapProj.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Point
                For i As Integer = 0 To subXMLNodes.Count - 1
                    mapProj.SystemDefinitionValues.Add(subXMLNodes(i).InnerText)
                Next
            End If

            ' Longitudes are appended after all latitudes. Readers must split the list by count
            ' rather than expect latitude and longitude pairs.
            subXMLNodes = Node.SelectNodes("obqlpt/obqllong")
            If (subXMLNodes IsNot Nothing And subXMLNodes.Count > 0) Then
                For j As Integer = 0 To subXMLNodes.Count - 1
                    mapProj.SystemDefinitionValues.Add(subXMLNodes(j).InnerText)
                Next
            End If

            subXML = Node.SelectSingleNode("latprjo")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)

        End If

    End Sub

    ''' <summary>
    ''' Reads an orthogr child into the centre-based layout longpc, latprjc, feast, fnorth under the
    ''' Orthographic type.
    ''' </summary>
    Private Sub PopulateMapProjOrthographic(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("orthogr")

        'Orthographic
        If (Node IsNot Nothing) Then

            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.Orthographic

            subXML = Node.SelectSingleNode("longpc")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("latprjc")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)

        End If

    End Sub

    ''' <summary>
    ''' Reads a polarst child. The straight vertical longitude comes first, then either a standard
    ''' parallel or a scale factor at the origin, then false easting and northing.
    ''' </summary>
    Private Sub PopulateMapProjPolarStereographic(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("polarst")

        'Polar Stereographic
        If (Node IsNot Nothing) Then

            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.PolarStereographic

            ' svlong is entry 0, so the variant value that follows sits at index 1 when svlong is
            ' present.
            subXML = Node.SelectSingleNode("svlong")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("stdparll")
            If (subXML IsNot Nothing) Then
                mapProj.MapProjectionPolarStereoType = MapProjectionSystemPolarStereoType.StandardParallel
                mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            End If
            subXML = Node.SelectSingleNode("sfprjorg")
            ' Like Mercator, both variants are checked. If both were present, both values would be
            ' appended and the type would end as ScaleFactorAtProjectionOrigin because this check
            ' runs second.
            If (subXML IsNot Nothing) Then
                mapProj.MapProjectionPolarStereoType = MapProjectionSystemPolarStereoType.ScaleFactorAtProjectionOrigin
                mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            End If
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)

        End If

    End Sub

    ''' <summary>
    ''' Reads a polycon child. The central meridian comes before the origin latitude here, the
    ''' reverse of the polyconic block in PopulateGridStatePlane.
    ''' </summary>
    Private Sub PopulateMapProjPolyconic(ByRef mapProjXML As XmlNode, ByRef mapProj As MapProjection)

        Dim subXML As XmlNode
        Dim Node As XmlNode = mapProjXML.SelectSingleNode("polycon")

        'Polyconic
        If (Node IsNot Nothing) Then
            mapProj.SystemDefinitionValues.Clear()
            mapProj.MapProjectionType = MapProjectionSystemType.Polyconic

            subXML = Node.SelectSingleNode("longcm")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("latprjo")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("feast")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
            subXML = Node.SelectSingleNode("fnorth")
            If (subXML IsNot Nothing) Then mapProj.SystemDefinitionValues.Add(subXML.InnerText)
        End If

    End Sub


#End Region

End Class
End Namespace
