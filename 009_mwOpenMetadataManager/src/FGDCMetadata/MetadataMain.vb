Option Strict On
Option Explicit On

Imports System.Xml
Imports mwOpenMetadataManager.FGDCMetadata.[Shared]
Imports mwOpenMetadataManager.FGDCMetadata.DataIdentificationClasses
Imports mwOpenMetadataManager.FGDCMetadata.DataQualityClasses
Imports mwOpenMetadataManager.FGDCMetadata.DataOrganizationClasses
Imports mwOpenMetadataManager.FGDCMetadata.SpatialReferenceClasses
Imports mwOpenMetadataManager.FGDCMetadata.EntityAttributesClasses
Imports mwOpenMetadataManager.FGDCMetadata

Namespace FGDCMetadata
    Partial Public Class MetadataMain


        ''' <summary>
        ''' The loaded metadata document. The methods in these regions read from it, either directly
        ''' or through nodes taken from it.
        ''' </summary>
        Private _XML As XmlDocument

#Region "*** Data Quality ***"

        Private _DataQuality As DataQuality

        ''' <summary>
        ''' Fills _DataQuality.Lineage from the lineage child of elem, building one
        ''' SourceInformation per srcinfo and one ProcessStep per procstep. Nothing changes when
        ''' lineage is absent.
        ''' </summary>
        Private Sub PopulateLineage(ByRef elem As XmlNode)
            Dim linxml As XmlNode = elem.SelectSingleNode("lineage")
            If Not linxml Is Nothing Then
                Dim srcinfoList As XmlNodeList = linxml.SelectNodes("srcinfo")
                ' Clear runs only when at least one srcinfo exists. A lineage without sources
                ' therefore keeps the sources already in the model instead of emptying them.
                If Not srcinfoList Is Nothing And srcinfoList.Count > 0 Then
                    _DataQuality.Lineage.SourceInformationList.Clear()
                    For i As Integer = 0 To srcinfoList.Count - 1

                        Dim currSourceInfo As New SourceInformation(_DataQuality.Lineage, Me)

                        ' Each field is assigned only when its element exists, so a missing
                        ' element leaves whatever the new object started with. Text is copied as
                        ' InnerText, without parsing.
                        Dim tmpNode As XmlNode = srcinfoList(i).SelectSingleNode("srcscale")
                        If Not tmpNode Is Nothing Then
                            currSourceInfo.ScaleDenominator = tmpNode.InnerText
                        End If

                        tmpNode = srcinfoList(i).SelectSingleNode("srccitea")
                        If Not tmpNode Is Nothing Then
                            currSourceInfo.CitationAbbreviation = tmpNode.InnerText
                        End If

                        tmpNode = srcinfoList(i).SelectSingleNode("typesrc")
                        If Not tmpNode Is Nothing Then
                            currSourceInfo.TypeOfSourceMedia = tmpNode.InnerText
                        End If

                        tmpNode = srcinfoList(i).SelectSingleNode("srccontr")
                        If Not tmpNode Is Nothing Then
                            currSourceInfo.Contribution = tmpNode.InnerText
                        End If


                        Dim currNode As XmlNode = srcinfoList(i).SelectSingleNode("srccite")
                        If Not currNode Is Nothing Then
                            tmpNode = currNode.SelectSingleNode("citeinfo")
                            If Not tmpNode Is Nothing Then
                                ' Only citeinfo under srccite is read. Other content of srccite
                                ' does not reach the model.
                                PopulateCitation(tmpNode, currSourceInfo.SourceCitation)
                            End If
                        End If

                        currNode = srcinfoList(i).SelectSingleNode("srctime")
                        If Not currNode Is Nothing Then
                            ' srccurr and timeinfo are read independently, so either may be
                            ' present without the other.
                            tmpNode = currNode.SelectSingleNode("srccurr")
                            If Not tmpNode Is Nothing Then
                                currSourceInfo.SourceTimePeriod.Currentness = tmpNode.InnerText
                            End If

                            tmpNode = currNode.SelectSingleNode("timeinfo")
                            If Not tmpNode Is Nothing Then
                                PopulateTimePeriod(tmpNode, currSourceInfo.SourceTimePeriod.TimePeriodInfo)
                            End If
                        End If

                        _DataQuality.Lineage.SourceInformationList.Add(currSourceInfo)
                    Next
                End If


                ' Process steps are handled independently of sources, so a record may replace one
                ' list and leave the other.
                Dim procstepList As XmlNodeList = linxml.SelectNodes("procstep")
                If Not procstepList Is Nothing And procstepList.Count > 0 Then
                    _DataQuality.Lineage.ProcessStepList.Clear()
                    For i As Integer = 0 To procstepList.Count - 1
                        Dim currProcStep As New ProcessStep(_DataQuality.Lineage, Me)

                        Dim tmpNode As XmlNode = procstepList(i).SelectSingleNode("procdesc")
                        If Not tmpNode Is Nothing Then
                            currProcStep.ProcessDecription = tmpNode.InnerText
                        End If

                        tmpNode = procstepList(i).SelectSingleNode("procdate")
                        If Not tmpNode Is Nothing Then
                            currProcStep.ProcessDate = tmpNode.InnerText
                        End If

                        tmpNode = procstepList(i).SelectSingleNode("proctime")
                        If Not tmpNode Is Nothing Then
                            currProcStep.ProcessTime = tmpNode.InnerText
                        End If

                        ' The relative path means the contact is read only when cntinfo sits
                        ' directly under proccont.
                        tmpNode = procstepList(i).SelectSingleNode("proccont/cntinfo")
                        If Not tmpNode Is Nothing Then
                            PopulateContact(tmpNode, currProcStep.ProcessContact)
                        End If

                        ' The same rule applies per list. srcused and srcprod each replace their
                        ' list only when at least one such element is present, and values keep
                        ' document order.
                        Dim srcusedList As XmlNodeList = procstepList(i).SelectNodes("srcused")
                        If Not srcusedList Is Nothing And srcusedList.Count > 0 Then
                            currProcStep.UsedCitationAbbreviations.Clear()
                            For j As Integer = 0 To srcusedList.Count - 1
                                currProcStep.UsedCitationAbbreviations.Add(srcusedList(j).InnerText)
                            Next
                        End If

                        srcusedList = procstepList(i).SelectNodes("srcprod")
                        If Not srcusedList Is Nothing And srcusedList.Count > 0 Then
                            currProcStep.ProducedCitationAbbreviations.Clear()
                            For j As Integer = 0 To srcusedList.Count - 1
                                currProcStep.ProducedCitationAbbreviations.Add(srcusedList(j).InnerText)
                            Next
                        End If

                        _DataQuality.Lineage.ProcessStepList.Add(currProcStep)
                    Next
                End If
            End If
        End Sub

        ''' <summary>
        ''' A record without cloud leaves CloudCover at its previous value.
        ''' </summary>
        Private Sub PopulateCloudCover(ByRef elem As XmlNode)
            Dim tmpNode As XmlNode = elem.SelectSingleNode("cloud")
            If Not tmpNode Is Nothing Then
                _DataQuality.CloudCover = tmpNode.InnerText
            End If
        End Sub

#End Region

#Region "*** Spatial Data Organization ***"

        Private _SpatialDataOrganization As DataOrganization

        ''' <summary>
        ''' Fills _SpatialDataOrganization from spdoinfo. The indirect reference and the direct
        ''' reference are read separately, and either may be missing.
        ''' </summary>
        Private Sub PopulateSpatialDataOrganization()
            ' The // path searches the whole document and takes the first spdoinfo in document
            ' order, wherever it sits.
            Dim tmpnode As XmlNode = _XML.SelectSingleNode("//spdoinfo")

            If Not tmpnode Is Nothing Then
                ' Loaded records that the section exists in the record, even if none of its
                ' children do.
                _SpatialDataOrganization.Loaded = True
                PopulateOrgIndirect(tmpnode)

                PopulateOrgDirect(tmpnode)
            End If
        End Sub

        Private Sub PopulateOrgIndirect(ByRef node As XmlNode)
            Dim tmpXML As XmlNode = node.SelectSingleNode("indspref")
            If Not tmpXML Is Nothing Then
                _SpatialDataOrganization.IndirectSpatialReference = tmpXML.InnerText
            End If
        End Sub

        ''' <summary>
        ''' The direct method, raster counts and point/vector terms are each optional. Only the
        ''' elements present overwrite model values.
        ''' </summary>
        Private Sub PopulateOrgDirect(ByRef node As XmlNode)
            Dim orgDirXML As XmlNode = node.SelectSingleNode("direct")
            If Not orgDirXML Is Nothing Then
                _SpatialDataOrganization.DirectSpatialReference.ReferenceMethod = orgDirXML.InnerText
            End If

            Dim tmpGroupXML As XmlNode = node.SelectSingleNode("rastinfo")
            If Not tmpGroupXML Is Nothing Then
                orgDirXML = tmpGroupXML.SelectSingleNode("rasttype")
                If Not orgDirXML Is Nothing Then
                    _SpatialDataOrganization.DirectSpatialReference.RasterObjectInformation.RasterObjectType = orgDirXML.InnerText
                End If

                ' Counts are passed on as text. Nothing here parses or range-checks them, so
                ' "1200" and "abc" are handled alike.
                orgDirXML = tmpGroupXML.SelectSingleNode("rowcount")
                If Not orgDirXML Is Nothing Then
                    _SpatialDataOrganization.DirectSpatialReference.RasterObjectInformation.RowCount = orgDirXML.InnerText
                End If

                orgDirXML = tmpGroupXML.SelectSingleNode("colcount")
                If Not orgDirXML Is Nothing Then
                    _SpatialDataOrganization.DirectSpatialReference.RasterObjectInformation.ColumnCount = orgDirXML.InnerText
                End If

                orgDirXML = tmpGroupXML.SelectSingleNode("vrtcount")
                If Not orgDirXML Is Nothing Then
                    _SpatialDataOrganization.DirectSpatialReference.RasterObjectInformation.VerticalCount = orgDirXML.InnerText
                End If
            End If

            tmpGroupXML = node.SelectSingleNode("ptvctinf")
            If Not tmpGroupXML Is Nothing Then
                Dim termList As XmlNodeList = tmpGroupXML.SelectNodes("sdtsterm")
                If Not termList Is Nothing And termList.Count > 0 Then
                    ' UsingSDTS changes only when terms of one kind or the other are found. A
                    ' ptvctinf with neither keeps the value the model already had.
                    _SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS = True
                    _SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList.Clear()
                    For i As Integer = 0 To termList.Count - 1
                        ' A new term object is created per element, so each list entry is
                        ' independent of the others.
                        Dim currTerm As New PointVectorTermsDescription(_SpatialDataOrganization.DirectSpatialReference, PointVectorTermType.SDTSTerms, Me)

                        orgDirXML = termList(i).SelectSingleNode("sdtstype")
                        If Not orgDirXML Is Nothing Then
                            currTerm.TermType = orgDirXML.InnerText
                        End If

                        orgDirXML = termList(i).SelectSingleNode("ptvctcnt")
                        If Not orgDirXML Is Nothing Then
                            currTerm.TermCount = orgDirXML.InnerText
                        End If

                        _SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList.Add(currTerm)
                    Next
                Else
                    Dim currNode As XmlNode = tmpGroupXML.SelectSingleNode("vpfterm")
                    If Not currNode Is Nothing Then
                        ' UsingSDTS becomes False as soon as vpfterm exists, even if it has no
                        ' vpfinfo children. In that case the terms list is left as it was.
                        _SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS = False

                        orgDirXML = currNode.SelectSingleNode("vpflevel")
                        If Not orgDirXML Is Nothing Then
                            _SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.VPFTopologyLayer = orgDirXML.InnerText
                        End If

                        termList = currNode.SelectNodes("vpfinfo")
                        If Not termList Is Nothing And termList.Count > 0 Then
                            _SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList.Clear()
                            For i As Integer = 0 To termList.Count - 1
                                Dim currTerm As New PointVectorTermsDescription(_SpatialDataOrganization.DirectSpatialReference, PointVectorTermType.VPFTerms, Me)

                                orgDirXML = termList(i).SelectSingleNode("vpftype")
                                If Not orgDirXML Is Nothing Then
                                    currTerm.TermType = orgDirXML.InnerText
                                End If


                                orgDirXML = termList(i).SelectSingleNode("ptvctcnt")
                                If Not orgDirXML Is Nothing Then
                                    currTerm.TermCount = orgDirXML.InnerText
                                End If

                                _SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList.Add(currTerm)
                            Next
                        End If
                    End If
                End If
            End If
        End Sub

#End Region

#Region "*** Spatial Reference ***"

        Private _SpatialReference As SpatialReference

        ''' <summary>
        ''' Fills _SpatialReference with the horizontal system first and then the vertical one. The
        ''' two read disjoint children of spref, so their order does not affect the result.
        ''' </summary>
        Private Sub PopulateSpatialReference()
            ' This uses the same whole-document search as spdoinfo. Loaded is set only when spref
            ' is found.
            Dim sprefXML As XmlNode = _XML.SelectSingleNode("//spref")

            If Not sprefXML Is Nothing Then
                _SpatialReference.Loaded = True

                PopulateHorizontalCoordinateSystem(sprefXML)

                PopulateVerticalCoordinateSystem(sprefXML)
            End If
        End Sub

        ''' <summary>
        ''' The altitude system and the depth system are read independently, and either may be
        ''' absent.
        ''' </summary>
        Private Sub PopulateVerticalCoordinateSystem(ByRef node As XmlNode)
            Dim vertXML As XmlNode = node.SelectSingleNode("vertdef")
            If Not vertXML Is Nothing Then
                Dim tmpXML As XmlNode = vertXML.SelectSingleNode("altsys")
                If Not tmpXML Is Nothing Then
                    Dim altEl As XmlNode = tmpXML.SelectSingleNode("altdatum")
                    If Not altEl Is Nothing Then
                        _SpatialReference.VerticalCoordSystem.AltitudeSystem.DatumName = altEl.InnerText
                    End If

                    altEl = tmpXML.SelectSingleNode("altunits")
                    If Not altEl Is Nothing Then
                        _SpatialReference.VerticalCoordSystem.AltitudeSystem.DistanceUnits = altEl.InnerText
                    End If

                    altEl = tmpXML.SelectSingleNode("altenc")
                    If Not altEl Is Nothing Then
                        _SpatialReference.VerticalCoordSystem.AltitudeSystem.EncodingMethod = altEl.InnerText
                    End If

                    Dim altresList As XmlNodeList = tmpXML.SelectNodes("altres")
                    If Not altresList Is Nothing And altresList.Count > 0 Then
                        ' Resolutions are replaced only when at least one altres exists. Each
                        ' altres becomes a separate entry, in document order.
                        _SpatialReference.VerticalCoordSystem.AltitudeSystem.Resolutions.Clear()
                        For i As Integer = 0 To altresList.Count - 1
                            _SpatialReference.VerticalCoordSystem.AltitudeSystem.Resolutions.Add(altresList(i).InnerText)
                        Next
                    End If
                End If

                tmpXML = vertXML.SelectSingleNode("depthsys")
                If Not tmpXML Is Nothing Then
                    Dim depthEl As XmlNode = tmpXML.SelectSingleNode("depthdn")
                    If Not depthEl Is Nothing Then
                        _SpatialReference.VerticalCoordSystem.DepthSystem.DatumName = depthEl.InnerText
                    End If

                    depthEl = tmpXML.SelectSingleNode("depthdu")
                    If Not depthEl Is Nothing Then
                        _SpatialReference.VerticalCoordSystem.DepthSystem.DistanceUnits = depthEl.InnerText
                    End If

                    depthEl = tmpXML.SelectSingleNode("depthem")
                    If Not depthEl Is Nothing Then
                        _SpatialReference.VerticalCoordSystem.DepthSystem.EncodingMethod = depthEl.InnerText
                    End If

                    Dim depthresList As XmlNodeList = tmpXML.SelectNodes("depthres")
                    If Not depthresList Is Nothing And depthresList.Count > 0 Then
                        For i As Integer = 0 To depthresList.Count - 1
                            _SpatialReference.VerticalCoordSystem.DepthSystem.Resolutions.Add(depthresList(i).InnerText)
                        Next
                    End If
                End If

            End If
        End Sub

        ''' <summary>
        ''' Fills the horizontal coordinate system from horizsys. The system type is set only by a
        ''' local, geographic or planar child.
        ''' </summary>
        Private Sub PopulateHorizontalCoordinateSystem(ByRef node As XmlNode)
            Dim horizXML As XmlNode = node.SelectSingleNode("horizsys")

            If Not horizXML Is Nothing Then
                Dim geoXML As XmlNode = horizXML.SelectSingleNode("geodetic")
                If Not geoXML Is Nothing Then
                    Dim tmpXML As XmlNode = geoXML.SelectSingleNode("horizdn")
                    If Not tmpXML Is Nothing Then
                        _SpatialReference.HorizontalCoordSystem.GeodeticModel.HorizontalDatumName = tmpXML.InnerText
                    End If

                    tmpXML = geoXML.SelectSingleNode("ellips")
                    If Not tmpXML Is Nothing Then
                        _SpatialReference.HorizontalCoordSystem.GeodeticModel.EllipsoidName = tmpXML.InnerText
                    End If

                    tmpXML = geoXML.SelectSingleNode("semiaxis")
                    If Not tmpXML Is Nothing Then
                        _SpatialReference.HorizontalCoordSystem.GeodeticModel.SemiMajorAxis = tmpXML.InnerText
                    End If

                    tmpXML = geoXML.SelectSingleNode("denflat")
                    If Not tmpXML Is Nothing Then
                        _SpatialReference.HorizontalCoordSystem.GeodeticModel.DenominatorFlatteningRatio = tmpXML.InnerText
                    End If
                End If

                ' Local, geographic and planar are exclusive here and are tried in that order. A
                ' record holding both local and planar yields only the local system. The geodetic
                ' model above is read whichever of these follows.
                Dim otherXML As XmlNode = horizXML.SelectSingleNode("local")
                If Not otherXML Is Nothing Then
                    _SpatialReference.HorizontalCoordSystem.SystemType = HorizontalSystemType.Local
                    Dim tmpXML As XmlNode = otherXML.SelectSingleNode("localdes")
                    If Not tmpXML Is Nothing Then
                        _SpatialReference.HorizontalCoordSystem.LocalSystem.Description = tmpXML.InnerText
                    End If

                    tmpXML = otherXML.SelectSingleNode("localgeo")
                    If Not tmpXML Is Nothing Then
                        _SpatialReference.HorizontalCoordSystem.LocalSystem.GeoreferenceInfo = tmpXML.InnerText
                    End If
                Else
                    otherXML = horizXML.SelectSingleNode("geograph")
                    If Not otherXML Is Nothing Then
                        _SpatialReference.HorizontalCoordSystem.SystemType = HorizontalSystemType.Geographic
                        Dim tmpXML As XmlNode = otherXML.SelectSingleNode("latres")
                        If Not tmpXML Is Nothing Then
                            _SpatialReference.HorizontalCoordSystem.GeographicSystem.LatitudeResolution = tmpXML.InnerText
                        End If

                        tmpXML = otherXML.SelectSingleNode("longres")
                        If Not tmpXML Is Nothing Then
                            _SpatialReference.HorizontalCoordSystem.GeographicSystem.LongitudeResolution = tmpXML.InnerText
                        End If

                        tmpXML = otherXML.SelectSingleNode("geogunit")
                        If Not tmpXML Is Nothing Then
                            _SpatialReference.HorizontalCoordSystem.GeographicSystem.CoordinateUnits = tmpXML.InnerText
                        End If
                    Else
                        ' Each planar element adds one PlanarSystem, in document order.
                        Dim otherXMLList As XmlNodeList = horizXML.SelectNodes("planar")
                        If Not otherXMLList Is Nothing And otherXMLList.Count > 0 Then
                            _SpatialReference.HorizontalCoordSystem.SystemType = HorizontalSystemType.Planar
                            For i As Integer = 0 To otherXMLList.Count - 1
                                Dim currPlanSys As New PlanarSystem(_SpatialReference.HorizontalCoordSystem, Me)
                                PopulatePlanarSystem(otherXMLList(i), currPlanSys)

                                _SpatialReference.HorizontalCoordSystem.PlanarSystem.Add(currPlanSys)
                            Next
                        End If
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Fills one PlanarSystem from a planar element. Coordinate encoding and system type come
        ''' from separate children.
        ''' </summary>
        Private Sub PopulatePlanarSystem(ByRef planarXML As XmlNode, ByRef currPlanar As PlanarSystem)
            Dim tmpXML As XmlNode = planarXML.SelectSingleNode("planci")
            If Not tmpXML Is Nothing Then
                Dim planInfoEl As XmlNode = tmpXML.SelectSingleNode("plance")
                If Not planInfoEl Is Nothing Then
                    currPlanar.PlanarCoordinateInfo.EncodingMethod = planInfoEl.InnerText
                End If

                planInfoEl = tmpXML.SelectSingleNode("plandu")
                If Not planInfoEl Is Nothing Then
                    currPlanar.PlanarCoordinateInfo.DistanceUnits = planInfoEl.InnerText
                End If

                Dim coordXML As XmlNode = tmpXML.SelectSingleNode("coordrep")
                If Not coordXML Is Nothing Then
                    ' EncodingType is set only when the resolution element exists. A coordrep with
                    ' only ordres stores the ordinate value but leaves the type unchanged.
                    planInfoEl = coordXML.SelectSingleNode("absres")
                    If Not planInfoEl Is Nothing Then
                        currPlanar.PlanarCoordinateInfo.EncodingType = PlanarInfoEncodingType.CoordinateRepresentation
                        currPlanar.PlanarCoordinateInfo.CoordinateRepresentation.AbscissaResolution = planInfoEl.InnerText
                    End If

                    planInfoEl = coordXML.SelectSingleNode("ordres")
                    If Not planInfoEl Is Nothing Then
                        currPlanar.PlanarCoordinateInfo.CoordinateRepresentation.OrdinateResolution = planInfoEl.InnerText
                    End If
                End If

                ' This is read after coordrep, so when both carry a resolution the type ends as
                ' DistanceAndBearingRepresentation.
                coordXML = tmpXML.SelectSingleNode("distbrep")
                If Not coordXML Is Nothing Then
                    planInfoEl = coordXML.SelectSingleNode("distres")
                    If Not planInfoEl Is Nothing Then
                        currPlanar.PlanarCoordinateInfo.EncodingType = PlanarInfoEncodingType.DistanceAndBearingRepresentation
                        currPlanar.PlanarCoordinateInfo.DistanceBearingRepresentation.DistanceResolution = planInfoEl.InnerText
                    End If

                    planInfoEl = coordXML.SelectSingleNode("bearres")
                    If Not planInfoEl Is Nothing Then
                        currPlanar.PlanarCoordinateInfo.DistanceBearingRepresentation.BearingResolution = planInfoEl.InnerText
                    End If

                    planInfoEl = coordXML.SelectSingleNode("bearrefm")
                    If Not planInfoEl Is Nothing Then
                        currPlanar.PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceMeridian = planInfoEl.InnerText
                    End If

                    planInfoEl = coordXML.SelectSingleNode("bearrefd")
                    If Not planInfoEl Is Nothing Then
                        currPlanar.PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceDirection = planInfoEl.InnerText
                    End If

                    planInfoEl = coordXML.SelectSingleNode("bearunit")
                    If Not planInfoEl Is Nothing Then
                        currPlanar.PlanarCoordinateInfo.DistanceBearingRepresentation.BearingUnits = planInfoEl.InnerText
                    End If
                End If
            End If

            ' localp, gridsys and mapproj are exclusive and are tried in that order. planci above
            ' is read for every planar element, whatever its type.
            tmpXML = planarXML.SelectSingleNode("localp")
            If Not tmpXML Is Nothing Then
                currPlanar.SystemType = PlanarSystemType.LocalPlanarSystem
                Dim planInfoEl As XmlNode = tmpXML.SelectSingleNode("localpd")
                If Not planInfoEl Is Nothing Then
                    currPlanar.LocalPlanarSystem.Description = planInfoEl.InnerText
                End If

                planInfoEl = tmpXML.SelectSingleNode("localpgi")
                If Not planInfoEl Is Nothing Then
                    currPlanar.LocalPlanarSystem.GeoreferenceInfo = planInfoEl.InnerText
                End If
            Else
                tmpXML = planarXML.SelectSingleNode("gridsys")
                If Not tmpXML Is Nothing Then
                    currPlanar.SystemType = PlanarSystemType.GridCoordinateSystem
                    PopulateGridCoordSystem(tmpXML, currPlanar.GridCoordSystem)
                Else
                    tmpXML = planarXML.SelectSingleNode("mapproj")
                    If Not tmpXML Is Nothing Then
                        currPlanar.SystemType = PlanarSystemType.MapProjection
                        PopulateMapProjSystem(tmpXML, currPlanar.MapProjection)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Stores the grid name and the definition values in gridCoord. Values from othergrd are a
        ''' single text entry.
        ''' </summary>
        Private Sub PopulateGridCoordSystem(ByRef gridXML As XmlNode, ByRef gridCoord As GridCoordinateSystem)
            Dim gridCoordInfoEl As XmlNode = gridXML.SelectSingleNode("gridsysn")
            If Not gridCoordInfoEl Is Nothing Then
                gridCoord.SystemName = gridCoordInfoEl.InnerText
            End If

            gridCoordInfoEl = gridXML.SelectSingleNode("othergrd")
            If Not gridCoordInfoEl Is Nothing Then
                gridCoord.SystemDefinitionValues.Clear()
                gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                gridCoord.GridSystemType = GridCoordSystemType.OtherGridSystem
            End If
            ' Order matters here. UTM and UPS each clear SystemDefinitionValues and set
            ' GridSystemType when their element exists, so the last grid element present wins.
            ' With both othergrd and ups present, the result has the UPS type and only the UPS
            ' values.
            PopulateGridUTM(gridXML, gridCoord)
            PopulateGridUPS(gridXML, gridCoord)
            PopulateGridStatePlane(gridXML, gridCoord)
            PopulateGridARC(gridXML, gridCoord)
        End Sub

        Private Sub PopulateGridUTM(ByRef gridXML As XmlNode, ByRef gridCoord As GridCoordinateSystem)
            Dim gridCoordInfoEl As XmlNode
            ' The UTM values below are appended only after the list is cleared, so none of the
            ' earlier grid values stay mixed in.
            Dim gridSysXML As XmlNode = gridXML.SelectSingleNode("utm")
            If Not gridSysXML Is Nothing Then
                gridCoord.GridSystemType = GridCoordSystemType.UniversalTransverseMercator
                ' SystemDefinitionValues is positional, with no keys: zone, scale factor at
                ' central meridian, longitude of central meridian, latitude of projection origin,
                ' false easting, false northing. A missing element shifts the later entries
                ' forward. For example, with no utmzone the first entry holds the sfctrmer text
                ' and five values follow instead of six.
                gridCoord.SystemDefinitionValues.Clear()
                gridCoordInfoEl = gridSysXML.SelectSingleNode("utmzone")
                If Not gridCoordInfoEl Is Nothing Then
                    gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                End If

                gridCoordInfoEl = gridSysXML.SelectSingleNode("transmer/sfctrmer")
                If Not gridCoordInfoEl Is Nothing Then
                    gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                End If


                gridCoordInfoEl = gridSysXML.SelectSingleNode("transmer/longcm")
                If Not gridCoordInfoEl Is Nothing Then
                    gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                End If

                gridCoordInfoEl = gridSysXML.SelectSingleNode("transmer/latprjo")
                If Not gridCoordInfoEl Is Nothing Then
                    gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                End If

                gridCoordInfoEl = gridSysXML.SelectSingleNode("transmer/feast")
                If Not gridCoordInfoEl Is Nothing Then
                    gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                End If

                gridCoordInfoEl = gridSysXML.SelectSingleNode("transmer/fnorth")
                If Not gridCoordInfoEl Is Nothing Then
                    gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                End If
            End If
        End Sub

        Private Sub PopulateGridUPS(ByRef gridXML As XmlNode, ByRef gridCoord As GridCoordinateSystem)
            Dim gridCoordInfoEl As XmlNode
            Dim gridSysXML As XmlNode = gridXML.SelectSingleNode("ups")
            If Not gridSysXML Is Nothing Then
                ' Values go in as zone, straight vertical longitude, then the standard parallel or
                ' the scale factor, then false easting and false northing. As with UTM, a missing
                ' element shifts the later entries forward.
                gridCoord.SystemDefinitionValues.Clear()
                gridCoord.GridSystemType = GridCoordSystemType.UniversalPolarStereographic

                gridCoordInfoEl = gridSysXML.SelectSingleNode("upszone")
                If Not gridCoordInfoEl Is Nothing Then
                    gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                End If

                gridCoordInfoEl = gridSysXML.SelectSingleNode("polarst/svlong")
                If Not gridCoordInfoEl Is Nothing Then
                    gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                End If


                gridCoordInfoEl = gridSysXML.SelectSingleNode("polarst/stdparll")
                If Not gridCoordInfoEl Is Nothing Then
                    gridCoord.GridCoordUPSType = GridCoordSystemUPSType.StandardParallel
                    gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                End If


                ' If both stdparll and sfprjorg exist, both values are added and this later
                ' assignment leaves the type as ScaleFactorAtProjectionOrigin.
                gridCoordInfoEl = gridSysXML.SelectSingleNode("polarst/sfprjorg")
                If Not gridCoordInfoEl Is Nothing Then
                    gridCoord.GridCoordUPSType = GridCoordSystemUPSType.ScaleFactorAtProjectionOrigin
                    gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                End If


                gridCoordInfoEl = gridSysXML.SelectSingleNode("polarst/feast")
                If Not gridCoordInfoEl Is Nothing Then
                    gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                End If

                gridCoordInfoEl = gridSysXML.SelectSingleNode("polarst/fnorth")
                If Not gridCoordInfoEl Is Nothing Then
                    gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                End If
            End If
        End Sub

#End Region
        
    End Class

End Namespace
