' Writes the grid coordinate system and map projection parts of a spatial reference into FGDC
' metadata XML. SaveGridCoordSystem and SaveMapProjSystem write the system name and then pick a
' writer from the object's type enum. Each writer checks the length of SystemDefinitionValues
' against the one layout it accepts, then copies values by position into child elements obtained
' through GetOrCreateNode or GetOrCreateNodes. A list of the wrong length writes nothing for that
' projection, but the name is still written. The methods share no fields. They rely only on the
' passed node and on the value list already being filled in the positional order each writer
' expects.
Imports System.Xml

Namespace FGDCMetadata
Partial Public Class MetadataMain


#Region "Spatial Reference Info Sections"

    ''' <summary>
    ''' Writes the grid system name and the element for its type. Each type reads
    ''' SystemDefinitionValues by position, in the order the Populate routines fill it, and writes
    ''' nothing for a list of the wrong length.
    ''' </summary>
    Private Sub SaveGridCoordSystem(ByRef gridXML As XmlNode, ByRef gridCoord As SpatialReferenceClasses.GridCoordinateSystem)

        ' The name is written before the type is checked, so a grid whose value list has the wrong
        ' length still gets gridsysn but no type element. An empty name writes nothing here.
        If gridCoord.SystemName <> "" Then
            GetOrCreateNode(gridXML, "gridsysn").InnerText = gridCoord.SystemName
        End If

        ' There is no Case Else, so a grid type not listed here produces at most the gridsysn
        ' element.
        Select Case gridCoord.GridSystemType
            Case SpatialReferenceClasses.GridCoordSystemType.UniversalTransverseMercator
                SaveGridUTM(gridXML, gridCoord)
            Case SpatialReferenceClasses.GridCoordSystemType.UniversalPolarStereographic
                SaveGridUPS(gridXML, gridCoord)
            Case SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem
                SaveGridStatePlane(gridXML, gridCoord)
            Case SpatialReferenceClasses.GridCoordSystemType.ARCCoordinateSystem
                SaveGridARC(gridXML, gridCoord)
            Case SpatialReferenceClasses.GridCoordSystemType.OtherGridSystem
                ' The other-grid case holds its whole description as a single value. An empty
                ' list, or one with several values, writes no othergrd element.
                If gridCoord.SystemDefinitionValues.Count = 1 Then
                    GetOrCreateNode(gridXML, "othergrd").InnerText = gridCoord.SystemDefinitionValues.Item(0)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Six values: zone, then scale factor, central meridian, latitude of origin, false easting and
    ''' false northing of the transverse mercator.
    ''' </summary>
    Private Sub SaveGridUTM(ByRef gridXML As XmlNode, ByRef gridCoord As SpatialReferenceClasses.GridCoordinateSystem)

        ' The count must match exactly. For 6 values the zone is index 0, then sfctrmer 1, longcm
        ' 2, latprjo 3, feast 4 and fnorth 5. With 5 or 7 values no utm element is created at all.
        If gridCoord.SystemDefinitionValues.Count = 6 Then
            Dim utmXML As XmlNode = GetOrCreateNode(gridXML, "utm")
            GetOrCreateNode(utmXML, "utmzone").InnerText = gridCoord.SystemDefinitionValues.Item(0)
            ' Passing first = 1 skips the zone, so the five names take indexes 1 to 5. The count
            ' check above guarantees index 5 exists.
            SaveGridValues(GetOrCreateNode(utmXML, "transmer"), New String() {"sfctrmer", "longcm", "latprjo", "feast", "fnorth"}, gridCoord, 1)
        End If

    End Sub

    ''' <summary>
    ''' Five values: zone, straight vertical longitude, standard parallel or scale factor (as
    ''' GridCoordUPSType says), false easting and false northing.
    ''' </summary>
    Private Sub SaveGridUPS(ByRef gridXML As XmlNode, ByRef gridCoord As SpatialReferenceClasses.GridCoordinateSystem)

        ' For 5 values the trace is: upszone 0, svlong 1, stdparll or sfprjorg 2, feast 3, fnorth
        ' 4.
        If gridCoord.SystemDefinitionValues.Count = 5 Then
            Dim upsXML As XmlNode = GetOrCreateNode(gridXML, "ups")
            GetOrCreateNode(upsXML, "upszone").InnerText = gridCoord.SystemDefinitionValues.Item(0)
            Dim parllName As String = "stdparll"
            ' The UPS type changes only the element name for index 2; the value read from that
            ' position is the same either way. Any type other than scale factor falls back to
            ' stdparll.
            If gridCoord.GridCoordUPSType = SpatialReferenceClasses.GridCoordSystemUPSType.ScaleFactorAtProjectionOrigin Then parllName = "sfprjorg"
            SaveGridValues(GetOrCreateNode(upsXML, "polarst"), New String() {"svlong", parllName, "feast", "fnorth"}, gridCoord, 1)
        End If

    End Sub

    ''' <summary>
    ''' Zone at index 0, then the projection of GridSystemStatePlaneType in the layout
    ''' PopulateGridStatePlane fills: Lambert with one or two parallels (6 or 7 values), transverse
    ''' mercator (6), oblique mercator by azimuth (7) or by two points (9, latitudes before
    ''' longitudes), polyconic (5, latitude of origin before central meridian).
    ''' </summary>
    Private Sub SaveGridStatePlane(ByRef gridXML As XmlNode, ByRef gridCoord As SpatialReferenceClasses.GridCoordinateSystem)

        ' A List is a reference type, so values refers to the same list as
        ' gridCoord.SystemDefinitionValues, which SaveGridValues reads through gridCoord.
        Dim values As List(Of String) = gridCoord.SystemDefinitionValues
        Dim spcsXML As XmlNode
        Dim projXML As XmlNode

        ' Each case creates spcs only after its own count check passes, so a mismatched list
        ' leaves no empty spcs element behind.
        Select Case gridCoord.GridSystemStatePlaneType
            Case SpatialReferenceClasses.GridCoordSystemStatePlaneType.LambertConformalConic
                If values.Count = 6 Or values.Count = 7 Then
                    spcsXML = GetOrCreateNode(gridXML, "spcs")
                    GetOrCreateNode(spcsXML, "spcszone").InnerText = values.Item(0)
                    projXML = GetOrCreateNode(spcsXML, "lambertc")
                    ' The number of parallels is values.Count - 5: 6 values give one parallel and
                    ' 7 give two. The call with index -1 and that total is made once, before any
                    ' indexed call. Each indexed call in the loop passes the same total.
                    GetOrCreateNodes(projXML, "stdparll", -1, values.Count - 5)
                    ' The loop runs from 0 to Count - 6, which is 0 to 0 for one parallel or 0 to
                    ' 1 for two. Parallel i is read from index 1 + i, right after the zone.
                    For i As Integer = 0 To values.Count - 6
                        GetOrCreateNodes(projXML, "stdparll", i, values.Count - 5).InnerText = values.Item(1 + i)
                    Next
                    ' The four remaining values start right after the parallels, at Count - 4.
                    ' With 7 values that gives longcm 3, latprjo 4, feast 5, fnorth 6. With 6
                    ' values it gives longcm 2 through fnorth 5.
                    SaveGridValues(projXML, New String() {"longcm", "latprjo", "feast", "fnorth"}, gridCoord, values.Count - 4)
                End If
            Case SpatialReferenceClasses.GridCoordSystemStatePlaneType.TransverseMercator
                ' The state plane transverse mercator uses the same six-value layout as UTM, with
                ' spcszone in place of utmzone.
                If values.Count = 6 Then
                    spcsXML = GetOrCreateNode(gridXML, "spcs")
                    GetOrCreateNode(spcsXML, "spcszone").InnerText = values.Item(0)
                    SaveGridValues(GetOrCreateNode(spcsXML, "transmer"), New String() {"sfctrmer", "longcm", "latprjo", "feast", "fnorth"}, gridCoord, 1)
                End If
            Case SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator
                ' The azimuth layout of 7 values is: zone 0, sfctrlin 1, azimangl 2, azimptl 3,
                ' then latprjo 4, feast 5, fnorth 6. Any other line type, or a count that does not
                ' match, writes nothing.
                If gridCoord.GridSystemObliqueMercatorLineType = SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Azimuth And values.Count = 7 Then
                    spcsXML = GetOrCreateNode(gridXML, "spcs")
                    GetOrCreateNode(spcsXML, "spcszone").InnerText = values.Item(0)
                    projXML = GetOrCreateNode(spcsXML, "obqmerc")
                    GetOrCreateNode(projXML, "sfctrlin").InnerText = values.Item(1)
                    ' The azimuth pair goes inside obqlazim, while the next call writes the last
                    ' three values directly under obqmerc.
                    SaveGridValues(GetOrCreateNode(projXML, "obqlazim"), New String() {"azimangl", "azimptl"}, gridCoord, 2)
                    SaveGridValues(projXML, New String() {"latprjo", "feast", "fnorth"}, gridCoord, 4)
                ElseIf gridCoord.GridSystemObliqueMercatorLineType = SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Point And values.Count = 9 Then
                    spcsXML = GetOrCreateNode(gridXML, "spcs")
                    GetOrCreateNode(spcsXML, "spcszone").InnerText = values.Item(0)
                    projXML = GetOrCreateNode(spcsXML, "obqmerc")
                    GetOrCreateNode(projXML, "sfctrlin").InnerText = values.Item(1)
                    Dim ptXML As XmlNode = GetOrCreateNode(projXML, "obqlpt")
                    ' Both repeated elements get their total of 2 before the loop fills them by
                    ' index.
                    GetOrCreateNodes(ptXML, "obqllat", -1, 2)
                    GetOrCreateNodes(ptXML, "obqllong", -1, 2)
                    For i As Integer = 0 To 1
                        ' At i = 0 the first point's latitude comes from index 2 and its longitude
                        ' from index 4. At i = 1 they come from indexes 3 and 5. Both latitudes
                        ' are stored before both longitudes.
                        GetOrCreateNodes(ptXML, "obqllat", i, 2).InnerText = values.Item(2 + i)
                        GetOrCreateNodes(ptXML, "obqllong", i, 2).InnerText = values.Item(4 + i)
                    Next
                    ' Starting at index 6 reads the last three of the nine values, 6, 7 and 8.
                    SaveGridValues(projXML, New String() {"latprjo", "feast", "fnorth"}, gridCoord, 6)
                End If
            Case SpatialReferenceClasses.GridCoordSystemStatePlaneType.PolyConic
                ' The polyconic layout of 5 values is: zone 0, latprjo 1, longcm 2, feast 3,
                ' fnorth 4.
                If values.Count = 5 Then
                    spcsXML = GetOrCreateNode(gridXML, "spcs")
                    GetOrCreateNode(spcsXML, "spcszone").InnerText = values.Item(0)
                    projXML = GetOrCreateNode(spcsXML, "polycon")
                    ' longcm is requested before latprjo even though its value comes later in the
                    ' list. The element request order follows the XML layout, and the indexes
                    ' follow the list layout.
                    GetOrCreateNode(projXML, "longcm").InnerText = values.Item(2)
                    GetOrCreateNode(projXML, "latprjo").InnerText = values.Item(1)
                    ' first = 3 maps feast to index 3 and fnorth to index 4.
                    SaveGridValues(projXML, New String() {"feast", "fnorth"}, gridCoord, 3)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Writes SystemDefinitionValues from index first on into the children of parentXML named by
    ''' names, one value each.
    ''' </summary>
    Private Sub SaveGridValues(ByRef parentXML As XmlNode, ByVal names As String(), ByRef gridCoord As SpatialReferenceClasses.GridCoordinateSystem, ByVal first As Integer)
        ' Callers must make sure the list holds at least first + names.Length values. Otherwise
        ' List(Of String).Item throws ArgumentOutOfRangeException. Each caller's count check
        ' guarantees this. For example, five names from first = 1 need six values. Children are
        ' requested in the order of names.
        For i As Integer = 0 To names.Length - 1
            GetOrCreateNode(parentXML, names(i)).InnerText = gridCoord.SystemDefinitionValues.Item(first + i)
        Next
    End Sub

    ''' <summary>
    ''' Writes an ARC coordinate system: the zone at index 0, then four parameters at indexes 1 to 4
    ''' for the two supported ARC types. Values after index 4 are never read.
    ''' </summary>
    Private Sub SaveGridARC(ByRef gridXML As XmlNode, ByRef gridCoord As SpatialReferenceClasses.GridCoordinateSystem)

        ' An empty list, or one longer than nine values, is skipped entirely, and nothing under
        ' gridXML is written.
        If gridCoord.SystemDefinitionValues.Count > 0 And gridCoord.SystemDefinitionValues.Count <= 9 Then

            Dim arcXML As XmlNode
            Dim arcSysXML As XmlNode
            Dim equirectXML As XmlNode
            Dim azimEquiXML As XmlNode


            ' arcsys and arczone are written for any count from 1 to 9, even when the type branch
            ' below is skipped.
            arcSysXML = GetOrCreateNode(gridXML, "arcsys")

            arcXML = GetOrCreateNode(arcSysXML, "arczone")
            ' arcXML is reused as a scratch reference for each child in turn. Only InnerText is
            ' set through it.
            arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(0)

            ' Both ARC types read indexes 1 to 4, but in different orders: stdparll, longcm,
            ' feast, fnorth for equirectangular, and longcm, latprjo, feast, fnorth for azimuthal
            ' equidistant. Any other type, or a list of fewer than five values, writes only the
            ' zone.
            If gridCoord.GridCoordARCCoordType = SpatialReferenceClasses.GridCoordSystemARCCoordType.Equirectangular And gridCoord.SystemDefinitionValues.Count >= 5 Then

                ' For equirectangular, a standard parallel comes first at index 1. It has no
                ' latitude of origin.
                equirectXML = GetOrCreateNode(arcSysXML, "equirect")

                arcXML = GetOrCreateNode(equirectXML, "stdparll")
                arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(1)

                arcXML = GetOrCreateNode(equirectXML, "longcm")
                arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(2)

                arcXML = GetOrCreateNode(equirectXML, "feast")
                arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(3)

                arcXML = GetOrCreateNode(equirectXML, "fnorth")
                arcXML.InnerText = gridCoord.SystemDefinitionValues.Item(4)
            ElseIf gridCoord.GridCoordARCCoordType = SpatialReferenceClasses.GridCoordSystemARCCoordType.AzimuthalEquidistant And gridCoord.SystemDefinitionValues.Count >= 5 Then
                ' For azimuthal equidistant, the central meridian is at index 1 and the latitude
                ' of origin at index 2, where equirectangular has the parallel and meridian.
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
    ''' Writes the map projection name, then hands the projection's positional values to the writer
    ''' for its type. Each writer accepts only its own value count.
    ''' </summary>
    Private Sub SaveMapProjSystem(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        Dim nodeXML As XmlNode

        ' As for grids, the name is written before the type is checked. An empty name writes no
        ' mapprojn element.
        If mapProj.SystemName <> "" Then
            nodeXML = GetOrCreateNode(mapProjXML, "mapprojn")
            nodeXML.InnerText = mapProj.SystemName
        End If

        ' There is no Case Else, so a projection type not listed below writes at most mapprojn.
        Select Case mapProj.MapProjectionType
            Case SpatialReferenceClasses.MapProjectionSystemType.OtherProjection
                ' Other projection keeps its description as one value. Any other count writes no
                ' otherprj element.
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
            Case SpatialReferenceClasses.MapProjectionSystemType.MapProjectionParameters
                SaveMapProjParameters(mapProjXML, mapProj)
        End Select

    End Sub

    ''' <summary>
    ''' Albers accepts one or two standard parallels. The parameters that follow shift one index to
    ''' the right when there are two. Any other count writes no albers element.
    ''' </summary>
    Private Sub SaveMapProjAlbers(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        If mapProj.SystemDefinitionValues.Count = 5 Or mapProj.SystemDefinitionValues.Count = 6 Then
            Dim nodeXML As XmlNode
            Dim projXML As XmlNode

            projXML = GetOrCreateNode(mapProjXML, "albers")

            ' With 5 values the trace is: stdparll 0, longcm 1, latprjo 2, feast 3, fnorth 4.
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
                nodeXML = GetOrCreateNodes(projXML, "stdparll", 0, 2)
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

                nodeXML = GetOrCreateNodes(projXML, "stdparll", 1, 2)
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

    Private Sub SaveMapProjAzimuth(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        ' Azimuthal equidistant needs exactly four values: longcm 0, latprjo 1, feast 2, fnorth 3.
        ' Any other count writes no azimequi element.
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

    Private Sub SaveMapProjEquiConic(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        ' The equidistant conic uses the same layout as Albers. It takes 5 values for one standard
        ' parallel or 6 for two, and the rest shift by one.
        If mapProj.SystemDefinitionValues.Count = 5 Or mapProj.SystemDefinitionValues.Count = 6 Then
            Dim nodeXML As XmlNode
            Dim projXML As XmlNode

            projXML = GetOrCreateNode(mapProjXML, "equicon")

            ' 5 values: stdparll 0, longcm 1, latprjo 2, feast 3, fnorth 4.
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
                nodeXML = GetOrCreateNodes(projXML, "stdparll", 0, 2)
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

                nodeXML = GetOrCreateNodes(projXML, "stdparll", 1, 2)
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

    Private Sub SaveMapProjEquirect(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        ' Equirectangular needs four values: stdparll 0, longcm 1, feast 2, fnorth 3. It has no
        ' latitude of origin, unlike the conic layouts.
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

    Private Sub SaveMapProjPerspective(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        ' The perspective projection takes the height first: heightpt 0, longpc 1, latprjc 2,
        ' feast 3, fnorth 4. Any count other than 5 writes no gvnsp element.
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

    Private Sub SaveMapProjGnomonic(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        ' Gnomonic uses projection-center elements (longpc, latprjc) rather than central meridian
        ' and origin. It needs exactly four values, at indexes 0 to 3.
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

    Private Sub SaveMapProjLambertEqualArea(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        ' Lambert azimuthal equal area has the same four-value, projection-center layout as
        ' gnomonic: longpc 0, latprjc 1, feast 2, fnorth 3.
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

    Private Sub SaveMapProjLambertConformal(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)

        ' Lambert conformal conic follows the Albers layout: 5 values for one standard parallel or
        ' 6 for two. Any other count writes no lambertc element.
        If mapProj.SystemDefinitionValues.Count = 5 Or mapProj.SystemDefinitionValues.Count = 6 Then
            Dim nodeXML As XmlNode
            Dim projXML As XmlNode

            projXML = GetOrCreateNode(mapProjXML, "lambertc")

            ' 5 values: stdparll 0, longcm 1, latprjo 2, feast 3, fnorth 4.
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
                nodeXML = GetOrCreateNodes(projXML, "stdparll", 0, 2)
                nodeXML.InnerText = mapProj.SystemDefinitionValues.Item(0)

                nodeXML = GetOrCreateNodes(projXML, "stdparll", 1, 2)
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
