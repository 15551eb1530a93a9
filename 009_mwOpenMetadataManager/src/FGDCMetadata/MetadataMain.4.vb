Imports System.Xml

Namespace FGDCMetadata
Partial Public Class MetadataMain


#Region "Spatial Reference Info Sections"

    ''' <summary>
    ''' Writes an ARC grid's zone and projection fields into gridXML. It reads them from
    ''' SystemDefinitionValues by position, so the list order is the contract.
    ''' </summary>
    Private Sub SaveGridARC(ByRef gridXML As XmlNode, ByRef gridCoord As SpatialReferenceClasses.GridCoordinateSystem)

        ' A list longer than nine values is skipped entirely, and nothing under gridXML is
        ' written.
        If gridCoord.SystemDefinitionValues.Count <= 9 Then

            Dim arcXML As XmlNode
            Dim arcSysXML As XmlNode
            Dim equirectXML As XmlNode
            Dim azimEquiXML As XmlNode


            ' The arcsys and arczone elements are written for every ARC coordinate type, before
            ' the type picks which sub-element follows.
            arcSysXML = GetOrCreateNode(gridXML, "arcsys")

            arcXML = GetOrCreateNode(arcSysXML, "arczone")
            ' Index 0 always holds the zone, so the projection fields below start at index 1.
            arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(0)

            ' Both ARC types read indexes 1 to 4, but in different orders: stdparll, longcm,
            ' feast, fnorth for equirectangular, and longcm, latprjo, feast, fnorth for azimuthal
            ' equidistant. Any other type writes only the zone.
            If gridCoord.GridCoordARCCoordType = SpatialReferenceClasses.GridCoordSystemARCCoordType.Equirectangular Then

                equirectXML = GetOrCreateNode(arcSysXML, "equirect")

                arcXML = GetOrCreateNode(equirectXML, "stdparll")
                arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(1)

                arcXML = GetOrCreateNode(equirectXML, "longcm")
                arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(2)

                arcXML = GetOrCreateNode(equirectXML, "feast")
                arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(3)

                arcXML = GetOrCreateNode(equirectXML, "fnorth")
                arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(4)
            ElseIf gridCoord.GridCoordARCCoordType = SpatialReferenceClasses.GridCoordSystemARCCoordType.AzimuthalEquidistant Then
                azimEquiXML = GetOrCreateNode(arcSysXML, "azimequi")

                arcXML = GetOrCreateNode(azimEquiXML, "longcm")
                arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(1)

                arcXML = GetOrCreateNode(azimEquiXML, "latprjo")
                arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(2)

                arcXML = GetOrCreateNode(azimEquiXML, "feast")
                arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(3)

                arcXML = GetOrCreateNode(azimEquiXML, "fnorth")
                arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(4)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes the projection name, then the element for its type. Each helper checks its own value
    ''' count, so a list of the wrong length writes only the name.
    ''' </summary>
    Private Sub SaveMapProjSystem(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        Dim nodeXML As XmlNode

        ' An empty name leaves mapprojn unwritten rather than set to empty text.
        If mapProj.SystemName <> "" Then
            nodeXML = GetOrCreateNode(mapProjXML, "mapprojn")
            nodeXML.InnerText = mapProj.SystemName
        End If

        ' A type with no case here writes nothing beyond the name.
        Select Case mapProj.MapProjectionType
            Case SpatialReferenceClasses.MapProjectionSystemType.OtherProjection
                ' The other projection type carries exactly one value, its free-text description.
                ' Any other count writes nothing.
                If mapProj.SystemDefinitionValues.Count = 1 Then
                    nodeXML = GetOrCreateNode(mapProjXML, "otherprj")
                    nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)
                End If
            Case SpatialReferenceClasses.MapProjectionSystemType.AlbersConicalEqualArea
                SaveMapProjAlbers(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.AzimuthalEquidistant
                SaveMapProjAzimuth(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.EquidistantConic
                SaveMapProjEquiConic(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.Equirectangular
                SaveMapProjEquirect(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.GeneralVerticalNearsidedPerspective
                SaveMapProjPerspective(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.Gnomonic
                SaveMapProjGnomonic(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.LambertAzimuthalEqualArea
                SaveMapProjLambertEqualArea(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.LambertConformalConic
                SaveMapProjLambertConformal(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.Mercator
                SaveMapProjMercator(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.ModifiedStereographicForAlaska
                SaveMapProjAlaskaStereographic(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.MillerCylindrical
                SaveMapProjMillerCylindrical(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.ObliqueMercator
                SaveMapProjObliqueMercator(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.Orthographic
                SaveMapProjOrthographic(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.PolarStereographic
                SaveMapProjPolarStereographic(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.Polyconic
                SaveMapProjPolyconic(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.Robinson
                SaveMapProjRobinson(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.Sinusoidal
                SaveMapProjSinusoidal(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.SpaceObliqueMercatorLandsat
                SaveMapProjLandsat(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.Stereographic
                SaveMapProjStereographic(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.TransverseMercator
                SaveMapProjTransverseMercator(mapProjXML, mapProj)
            Case SpatialReferenceClasses.MapProjectionSystemType.VanDerGrinten
                SaveMapProjVanDerGrintent(mapProjXML, mapProj)
            ' The parameter-list type goes to SaveMapProjParameters, which does its own checking
            ' of the list.
            Case SpatialReferenceClasses.MapProjectionSystemType.MapProjectionParameters
                SaveMapProjParameters(mapProjXML, mapProj)
        End Select

    End Sub

    ''' <summary>
    ''' Albers layout by position: stdparll, an optional second stdparll, longcm, latprjo, feast,
    ''' fnorth.
    ''' </summary>
    Private Sub SaveMapProjAlbers(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        ' Five values mean one standard parallel and six mean two. Any other count writes nothing,
        ' not even the albers element, so whatever is already under mapProjXML stays as it was.
        If mapProj.SystemDefinitionValues.Count = 5 Or mapProj.SystemDefinitionValues.Count = 6 Then
            Dim nodeXML As XmlNode
            Dim projXML As XmlNode

            projXML = GetOrCreateNode(mapProjXML, "albers")

            ' For example, the five values {33, -96, 23, 0, 0} give stdparll 33, longcm -96,
            ' latprjo 23, feast 0 and fnorth 0.
            If mapProj.SystemDefinitionValues.Count = 5 Then
                nodeXML = GetOrCreateNode(projXML, "stdparll")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

                nodeXML = GetOrCreateNode(projXML, "longcm")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(1)

                nodeXML = GetOrCreateNode(projXML, "latprjo")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(2)

                nodeXML = GetOrCreateNode(projXML, "feast")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(3)

                nodeXML = GetOrCreateNode(projXML, "fnorth")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(4)
            ElseIf mapProj.SystemDefinitionValues.Count = 6 Then
                ' The six-value layout shifts every later field by one. Here longcm reads index 2,
                ' latprjo 3, feast 4 and fnorth 5, where the five-value layout reads them from 1
                ' to 4.
                nodeXML = GetOrCreateNode(projXML, "stdparll")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

                nodeXML = GetOrCreateNode(projXML, "stdparll")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(1)

                nodeXML = GetOrCreateNode(projXML, "longcm")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(2)

                nodeXML = GetOrCreateNode(projXML, "latprjo")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(3)

                nodeXML = GetOrCreateNode(projXML, "feast")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(4)

                nodeXML = GetOrCreateNode(projXML, "fnorth")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(5)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Needs exactly four values in the order longcm, latprjo, feast, fnorth. Any other count
    ''' writes nothing.
    ''' </summary>
    Private Sub SaveMapProjAzimuth(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        If mapProj.SystemDefinitionValues.Count = 4 Then
            Dim nodeXML As XmlNode
            Dim projXML As XmlNode

            projXML = GetOrCreateNode(mapProjXML, "azimequi")

            nodeXML = GetOrCreateNode(projXML, "longcm")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

            nodeXML = GetOrCreateNode(projXML, "latprjo")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(1)

            nodeXML = GetOrCreateNode(projXML, "feast")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(2)

            nodeXML = GetOrCreateNode(projXML, "fnorth")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(3)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same five- or six-value layout as Albers and Lambert conformal conic, written under
    ''' equicon.
    ''' </summary>
    Private Sub SaveMapProjEquiConic(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        If mapProj.SystemDefinitionValues.Count = 5 Or mapProj.SystemDefinitionValues.Count = 6 Then
            Dim nodeXML As XmlNode
            Dim projXML As XmlNode

            projXML = GetOrCreateNode(mapProjXML, "equicon")

            If mapProj.SystemDefinitionValues.Count = 5 Then
                nodeXML = GetOrCreateNode(projXML, "stdparll")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

                nodeXML = GetOrCreateNode(projXML, "longcm")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(1)

                nodeXML = GetOrCreateNode(projXML, "latprjo")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(2)

                nodeXML = GetOrCreateNode(projXML, "feast")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(3)

                nodeXML = GetOrCreateNode(projXML, "fnorth")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(4)
            ElseIf mapProj.SystemDefinitionValues.Count = 6 Then
                nodeXML = GetOrCreateNode(projXML, "stdparll")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

                nodeXML = GetOrCreateNode(projXML, "stdparll")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(1)

                nodeXML = GetOrCreateNode(projXML, "longcm")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(2)

                nodeXML = GetOrCreateNode(projXML, "latprjo")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(3)

                nodeXML = GetOrCreateNode(projXML, "feast")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(4)

                nodeXML = GetOrCreateNode(projXML, "fnorth")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(5)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Needs four values: stdparll, longcm, feast, fnorth. Unlike the conic layouts, there is no
    ''' latprjo here.
    ''' </summary>
    Private Sub SaveMapProjEquirect(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        If mapProj.SystemDefinitionValues.Count = 4 Then
            Dim nodeXML As XmlNode
            Dim projXML As XmlNode

            projXML = GetOrCreateNode(mapProjXML, "equirect")

            nodeXML = GetOrCreateNode(projXML, "stdparll")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

            nodeXML = GetOrCreateNode(projXML, "longcm")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(1)

            nodeXML = GetOrCreateNode(projXML, "feast")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(2)

            nodeXML = GetOrCreateNode(projXML, "fnorth")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(3)
        End If

    End Sub

    ''' <summary>
    ''' Needs five values with the height first: heightpt, longpc, latprjc, feast, fnorth. These use
    ''' the perspective-centre names longpc and latprjc rather than longcm and latprjo.
    ''' </summary>
    Private Sub SaveMapProjPerspective(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        If mapProj.SystemDefinitionValues.Count = 5 Then
            Dim nodeXML As XmlNode
            Dim projXML As XmlNode

            projXML = GetOrCreateNode(mapProjXML, "gvnsp")

            nodeXML = GetOrCreateNode(projXML, "heightpt")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

            nodeXML = GetOrCreateNode(projXML, "longpc")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(1)

            nodeXML = GetOrCreateNode(projXML, "latprjc")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(2)

            nodeXML = GetOrCreateNode(projXML, "feast")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(3)

            nodeXML = GetOrCreateNode(projXML, "fnorth")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(4)
        End If

    End Sub

    ''' <summary>
    ''' Needs four values: longpc, latprjc, feast, fnorth. This is the same layout as Lambert
    ''' azimuthal equal area.
    ''' </summary>
    Private Sub SaveMapProjGnomonic(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        If mapProj.SystemDefinitionValues.Count = 4 Then
            Dim nodeXML As XmlNode
            Dim projXML As XmlNode

            projXML = GetOrCreateNode(mapProjXML, "gnomonic")

            nodeXML = GetOrCreateNode(projXML, "longpc")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

            nodeXML = GetOrCreateNode(projXML, "latprjc")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(1)

            nodeXML = GetOrCreateNode(projXML, "feast")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(2)

            nodeXML = GetOrCreateNode(projXML, "fnorth")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(3)
        End If

    End Sub

    ''' <summary>
    ''' Same four-value layout as gnomonic (longpc, latprjc, feast, fnorth), written under lamberta.
    ''' </summary>
    Private Sub SaveMapProjLambertEqualArea(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        If mapProj.SystemDefinitionValues.Count = 4 Then
            Dim nodeXML As XmlNode
            Dim projXML As XmlNode

            projXML = GetOrCreateNode(mapProjXML, "lamberta")

            nodeXML = GetOrCreateNode(projXML, "longpc")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

            nodeXML = GetOrCreateNode(projXML, "latprjc")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(1)

            nodeXML = GetOrCreateNode(projXML, "feast")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(2)

            nodeXML = GetOrCreateNode(projXML, "fnorth")
            nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(3)
        End If

    End Sub

    ''' <summary>
    ''' Same five- or six-value layout as Albers, written under lambertc. With six values, the two
    ''' standard parallels come from indexes 0 and 1.
    ''' </summary>
    Private Sub SaveMapProjLambertConformal(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        If mapProj.SystemDefinitionValues.Count = 5 Or mapProj.SystemDefinitionValues.Count = 6 Then
            Dim nodeXML As XmlNode
            Dim projXML As XmlNode

            projXML = GetOrCreateNode(mapProjXML, "lambertc")

            If mapProj.SystemDefinitionValues.Count = 5 Then
                nodeXML = GetOrCreateNode(projXML, "stdparll")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

                nodeXML = GetOrCreateNode(projXML, "longcm")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(1)

                nodeXML = GetOrCreateNode(projXML, "latprjo")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(2)

                nodeXML = GetOrCreateNode(projXML, "feast")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(3)

                nodeXML = GetOrCreateNode(projXML, "fnorth")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(4)
            ElseIf mapProj.SystemDefinitionValues.Count = 6 Then
                nodeXML = GetOrCreateNode(projXML, "stdparll")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

                nodeXML = GetOrCreateNode(projXML, "stdparll")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(1)

                nodeXML = GetOrCreateNode(projXML, "longcm")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(2)

                nodeXML = GetOrCreateNode(projXML, "latprjo")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(3)

                nodeXML = GetOrCreateNode(projXML, "feast")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(4)

                nodeXML = GetOrCreateNode(projXML, "fnorth")
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(5)
            End If
        End If

    End Sub

#End Region

End Class
End Namespace
