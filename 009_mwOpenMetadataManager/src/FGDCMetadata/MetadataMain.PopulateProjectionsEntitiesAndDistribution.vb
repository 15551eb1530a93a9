Imports System.Xml

Namespace FGDCMetadata
    Partial Public Class MetadataMain

        ''' <summary>
        ''' PopulateEntityAttribute fills this in place, so it must already exist when that runs.
        ''' </summary>
        Private _EntityAndAttribute As EntityAndAttribute
        ''' <summary>
        ''' PopulateDistribution clears and refills this list in place, so it must be created
        ''' beforehand.
        ''' </summary>
        Private _Distributions As List(Of Distribution)

#Region "Map Projection Parameters"
        'Rewrote to include multiple Spatial Reference types, rather than always
        'defaulting to Geographic
        Private Sub PopulateMapProjRobinson(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
            ' node holds each parameter element in turn, while temp holds the robinson element.
            ' Every parameter lookup is made on temp, so a parameter counts only as a direct child
            ' of robinson, never of mapProjXML or a deeper level.
            Dim node As XmlNode
            Dim temp As XmlNode
            ' Values are kept by position only, in the order read below: longpc, feast and fnorth
            ' go to 0, 1 and 2. A missing element shifts the later ones up, so without longpc,
            ' feast lands at index 0.
            temp = mapProjXML.SelectSingleNode("robinson")
            ' These readers share one MapProjection and do not check each other's work. If several
            ' of them run on the same object and more than one finds its element, the last to run
            ' decides both MapProjectionType and the value list.
            If temp IsNot Nothing Then
                ' Clearing happens only when this projection's element is present. If it is
                ' absent, mapProj keeps its earlier type and values.
                mapProj.SystemDefinitionValues.Clear()
                ' The type is set before any child is read. A robinson element with none of
                ' longpc, feast or fnorth still switches the projection to Robinson and leaves the
                ' value list empty.
                mapProj.MapProjectionType = SpatialReferenceClasses.MapProjectionSystemType.Robinson
                ' SelectSingleNode returns only the first longpc, so a second longpc under
                ' robinson is ignored. The text goes in as read, with no parsing or range check in
                ' this method.
                node = temp.SelectSingleNode("longpc")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("feast")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("fnorth")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Works like the Robinson reader, keyed on the sinusoid element and on longcm in place of
        ''' longpc. Both readers can yield up to three strings, so only MapProjectionType tells
        ''' their value lists apart.
        ''' </summary>
        Private Sub PopulateMapProjSinusoidal(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
            Dim node As XmlNode
            Dim temp As XmlNode
            ' Positions work as in the Robinson reader: longcm, feast, fnorth. A missing element
            ' shifts the rest up.
            temp = mapProjXML.SelectSingleNode("sinusoid")
            If temp IsNot Nothing Then
                mapProj.SystemDefinitionValues.Clear()
                ' Set even when sinusoid is empty. A caller then sees the Sinusoidal type with
                ' zero values.
                mapProj.MapProjectionType = SpatialReferenceClasses.MapProjectionSystemType.Sinusoidal
                ' Only the first longcm child of sinusoid is read. Its text becomes index 0 when
                ' present.
                node = temp.SelectSingleNode("longcm")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("feast")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("fnorth")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Reads the spaceobq element and can yield four values rather than three. With only feast
        ''' and fnorth present, they land at indexes 0 and 1, the slots that landsat and pathnum
        ''' fill when those exist.
        ''' </summary>
        Private Sub PopulateMapProjLandsat(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
            Dim node As XmlNode
            Dim temp As XmlNode
            ' Positions are landsat, pathnum, feast and fnorth at 0 to 3. A missing element shifts
            ' the rest up.
            temp = mapProjXML.SelectSingleNode("spaceobq")
            If temp IsNot Nothing Then
                mapProj.SystemDefinitionValues.Clear()
                ' The type is chosen by which element was found, not by how many values follow. A
                ' spaceobq holding just pathnum still gives SpaceObliqueMercatorLandsat with one
                ' value.
                mapProj.MapProjectionType = SpatialReferenceClasses.MapProjectionSystemType.SpaceObliqueMercatorLandsat
                node = temp.SelectSingleNode("landsat")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("pathnum")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("feast")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("fnorth")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Reads the stereo element into up to four positional values. Unlike Robinson it adds
        ''' latprjc after longpc, so a consumer indexing by position must know the type first.
        ''' </summary>
        Private Sub PopulateMapProjStereographic(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
            Dim node As XmlNode
            Dim temp As XmlNode
            ' Positions are longpc, latprjc, feast and fnorth at 0 to 3. A missing element shifts
            ' the rest up.
            temp = mapProjXML.SelectSingleNode("stereo")
            If temp IsNot Nothing Then
                mapProj.SystemDefinitionValues.Clear()
                ' Switches the type even when stereo has no children, so callers must check
                ' SystemDefinitionValues.Count before indexing into it.
                mapProj.MapProjectionType = SpatialReferenceClasses.MapProjectionSystemType.Stereographic
                node = temp.SelectSingleNode("longpc")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("latprjc")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("feast")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("fnorth")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Reads transmer, the longest of the positional readers at up to five values. For example,
        ''' with sfctrmer, longcm, feast and fnorth present but latprjo missing, feast sits at index
        ''' 2 and fnorth at index 3, not 3 and 4.
        ''' </summary>
        Private Sub PopulateMapProjTransverseMercator(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
            Dim node As XmlNode
            Dim temp As XmlNode
            ' Positions are sfctrmer, longcm, latprjo, feast and fnorth at 0 to 4. Without
            ' sfctrmer, longcm moves to index 0.
            temp = mapProjXML.SelectSingleNode("transmer")
            If temp IsNot Nothing Then
                mapProj.SystemDefinitionValues.Clear()
                ' As in the other positional readers, SystemDefinitionParameterTypes is left
                ' untouched here. Only PopulateMapProjParameters writes that list, so after this
                ' reader it may still hold names from an earlier call.
                mapProj.MapProjectionType = SpatialReferenceClasses.MapProjectionSystemType.TransverseMercator
                node = temp.SelectSingleNode("sfctrmer")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("longcm")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("latprjo")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("feast")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("fnorth")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Reads vdgrin and sets the VanDerGrinten type, with up to three positional values, in the
        ''' same shape as the Sinusoidal reader.
        ''' </summary>
        Private Sub PopulateMapProjVanDerGrintent(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
            Dim node As XmlNode
            Dim temp As XmlNode
            ' Positions are longcm, feast and fnorth at 0 to 2. A missing element shifts the rest
            ' up.
            temp = mapProjXML.SelectSingleNode("vdgrin")
            If temp IsNot Nothing Then
                mapProj.SystemDefinitionValues.Clear()
                mapProj.MapProjectionType = SpatialReferenceClasses.MapProjectionSystemType.VanDerGrinten
                ' longcm is read first, so when present its text is always index 0. Without it,
                ' feast becomes index 0.
                node = temp.SelectSingleNode("longcm")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("feast")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
                node = temp.SelectSingleNode("fnorth")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Handles the generic mapprojp element, where any mix of parameters may appear. Each value
        ''' is paired with a name so the reader does not depend on which elements exist or on their
        ''' count.
        ''' </summary>
        Private Sub PopulateMapProjParameters(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
            Dim temp As XmlNode
            Dim node As XmlNode
            Dim nodeList As XmlNodeList
            Dim i As Integer

            ' Unlike the named projection readers, every value here is tagged with its element
            ' name. Any subset of the elements below can therefore be read back by name rather
            ' than by position.
            temp = mapProjXML.SelectSingleNode("mapprojp")
            ' When mapprojp is absent, neither list is cleared and MapProjectionType keeps its
            ' earlier value.
            If temp IsNot Nothing Then
                ' Each value read below is appended together with its element name, one to each
                ' list. Any element added here must add to both, or the two lists fall out of
                ' step.
                mapProj.SystemDefinitionValues.Clear()
                ' Both lists are cleared together here and then grown together below. This keeps
                ' their lengths equal, so the k-th name always labels the k-th value.
                mapProj.SystemDefinitionParameterTypes.Clear()
                mapProj.MapProjectionType = SpatialReferenceClasses.MapProjectionSystemType.MapProjectionParameters
                ' Example: a mapprojp holding stdparll, longcm and feast gives the names
                ' [stdparll, longcm, feast] and their three texts at the same indexes. Only the
                ' first stdparll is read, so a second standard parallel child is not captured.
                node = temp.SelectSingleNode("stdparll")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("stdparll")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("longcm")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("longcm")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("latprjo")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("latprjo")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("feast")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("feast")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("fnorth")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("fnorth")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("sfequat")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("sfequat")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("heightpt")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("heightpt")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("longpc")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("longpc")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("latprjc")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("latprjc")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("sfctrlin")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("sfctrlin")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                ' This is read from under obqlazim but recorded under the bare child name. The
                ' same holds for azimptl.
                node = temp.SelectSingleNode("obqlazim/azimangl")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("azimangl")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("obqlazim/azimptl")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("azimptl")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                ' All obqllat values are appended before any obqllong. Two oblique points
                ' therefore give obqllat, obqllat, obqllong, obqllong. The n-th latitude matches
                ' the n-th longitude by its position among entries of its own type.
                nodeList = temp.SelectNodes("obqlpt/obqllat")
                ' SelectNodes returns an empty list rather than Nothing when nothing matches, so
                ' with no obqlpt the loop below runs zero times.
                If nodeList IsNot Nothing Then
                    ' Every obqlpt child is searched. Two obqlpt elements, each holding one
                    ' obqllat, add two obqllat entries, one for each point, in document order.
                    For i = 0 To nodeList.Count - 1
                        mapProj.SystemDefinitionParameterTypes.Add("obqllat")
                        mapProj.SystemDefinitionValues.Add(nodeList.Item(i).InnerText)
                    Next
                End If

                ' Read only after all latitudes have been appended. A consumer pairing points must
                ' count within each name rather than take adjacent entries.
                nodeList = temp.SelectNodes("obqlpt/obqllong")
                If nodeList IsNot Nothing Then
                    For i = 0 To nodeList.Count - 1
                        mapProj.SystemDefinitionParameterTypes.Add("obqllong")
                        mapProj.SystemDefinitionValues.Add(nodeList.Item(i).InnerText)
                    Next
                End If

                ' svlong, sfprjorg, landsat, pathnum and sfctrmer are single optional values, each
                ' added as one named pair when present.
                node = temp.SelectSingleNode("svlong")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("svlong")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("sfprjorg")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("sfprjorg")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("landsat")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("landsat")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("pathnum")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("pathnum")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                node = temp.SelectSingleNode("sfctrmer")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("sfctrmer")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If

                ' otherprj is the last element checked, so when present it is always the final
                ' pair in both lists.
                node = temp.SelectSingleNode("otherprj")
                If node IsNot Nothing Then
                    mapProj.SystemDefinitionParameterTypes.Add("otherprj")
                    mapProj.SystemDefinitionValues.Add(node.InnerText)
                End If
            End If

        End Sub


#End Region 'Map Projection Parameters

#Region "Entity and Attribute"
        ''' <summary>
        ''' Reads from _XML directly, so the document must be loaded before this runs. The search is
        ''' document-wide, and an eainfo at any depth qualifies.
        ''' </summary>
        Private Sub PopulateEntityAttribute()
            Dim eainfoNode As XmlNode
            ' "//eainfo" searches the whole document and takes only the first match. Any further
            ' eainfo elements are ignored.
            eainfoNode = _XML.SelectSingleNode("//eainfo")
            If eainfoNode IsNot Nothing Then
                ' Loaded is set as soon as eainfo exists, even when it has no overview or detailed
                ' children.
                _EntityAndAttribute.Loaded = True
                ' The overview and detailed readers fill separate lists of _EntityAndAttribute, so
                ' neither depends on the other having run first.
                PopulateOverviewDescription(eainfoNode)
                PopulateDetailedDescription(eainfoNode)
            End If
        End Sub

        ''' <summary>
        ''' Builds one EntityAttributeOverviewDescription for each overview element that is a direct
        ''' child of the eainfo node, in document order, and collects them in
        ''' _EntityAndAttribute.OverviewDescriptions.
        ''' </summary>
        Private Sub PopulateOverviewDescription(ByRef node As XmlNode)
            Dim overviewList As XmlNodeList
            Dim overviewNode As XmlNode
            Dim detcitList As XmlNodeList
            Dim i, j As Integer
            overviewList = node.SelectNodes("overview")
            If Not overviewList Is Nothing And overviewList.Count > 0 Then
                Dim tempOverview As EntityAndAttributeClasses.EntityAttributeOverviewDescription
                ' Earlier overviews are dropped only when the document has at least one overview.
                ' With none, the existing list stays.
                _EntityAndAttribute.OverviewDescriptions.Clear()
                For i = 0 To overviewList.Count - 1
                    ' Each item receives the owning _EntityAndAttribute and this MetadataMain
                    ' through its constructor. It is appended only after its fields are filled.
                    tempOverview = New EntityAndAttributeClasses.EntityAttributeOverviewDescription(_EntityAndAttribute, Me)
                    ' Only the first eaover under this overview is read. Without one, Overview is
                    ' not set by this method.
                    overviewNode = overviewList.Item(i).SelectSingleNode("eaover")
                    If overviewNode IsNot Nothing Then
                        ' InnerText joins the text of all descendants, so any markup inside eaover
                        ' is flattened to plain text.
                        tempOverview.Overview = overviewNode.InnerText
                    End If

                    ' Every eadetcit under this overview is kept, in document order.
                    detcitList = overviewList.Item(i).SelectNodes("eadetcit")
                    If Not detcitList Is Nothing And detcitList.Count > 0 Then
                        ' After this, the new overview's citation list holds only the eadetcit
                        ' values read here.
                        tempOverview.DetailCitation.Clear()
                        For j = 0 To detcitList.Count - 1
                            ' Each eadetcit contributes its InnerText as one string, so three
                            ' eadetcit elements give three citations in their document order.
                            tempOverview.DetailCitation.Add(detcitList.Item(j).InnerText)
                        Next
                    End If

                    ' Added even when the overview has neither eaover nor eadetcit, so the count
                    ' of OverviewDescriptions equals the count of overview elements.
                    _EntityAndAttribute.OverviewDescriptions.Add(tempOverview)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Builds one EntityAttributeDetailedDescription for each detailed element under eainfo. It
        ''' nests attributes, their dates and their domains, each built with its parent object and
        ''' appended after filling.
        ''' </summary>
        Private Sub PopulateDetailedDescription(ByRef node As XmlNode)
            Dim detaillist As XmlNodeList
            Dim detailNode As XmlNode
            Dim attrList, beginDateList, endDateList, domvList, edomList As XmlNodeList
            Dim tempDetail As EntityAndAttributeClasses.EntityAttributeDetailedDescription
            Dim tempAttribute As EntityAndAttributeClasses.Attribute
            Dim tempBeginDate As EntityAndAttributeClasses.AttributeDate
            Dim tempAttrDom As EntityAndAttributeClasses.AttributeDomain
            Dim tempEdom As EntityAndAttributeClasses.AttributeDomainEnumerated
            Dim i, j, k, l As Integer
            detaillist = node.SelectNodes("detailed")
            If Not detaillist Is Nothing And detaillist.Count > 0 Then
                ' As with overviews, earlier detailed descriptions are replaced only when at least
                ' one detailed element is found.
                _EntityAndAttribute.DetailedDescriptions.Clear()
                For i = 0 To detaillist.Count - 1
                    ' The new description is linked to _EntityAndAttribute through its
                    ' constructor, and the attributes below are linked to it in turn.
                    tempDetail = New EntityAndAttributeClasses.EntityAttributeDetailedDescription(_EntityAndAttribute, Me)
                    'entity type
                    detailNode = detaillist.Item(i).SelectSingleNode("enttyp/enttypl")
                    ' All three entity-type fields come from the first enttyp child. Each is set
                    ' only when its own element exists, so enttypl without enttypd leaves
                    ' Definition unset here.
                    If detailNode IsNot Nothing Then tempDetail.EntityType.Label = detailNode.InnerText

                    detailNode = detaillist.Item(i).SelectSingleNode("enttyp/enttypd")
                    If detailNode IsNot Nothing Then tempDetail.EntityType.Definition = detailNode.InnerText

                    detailNode = detaillist.Item(i).SelectSingleNode("enttyp/enttypds")
                    If detailNode IsNot Nothing Then tempDetail.EntityType.DefinitionSource = detailNode.InnerText

                    attrList = detaillist.Item(i).SelectNodes("attr")
                    ' An entity with no attr children is still added below, with no attributes
                    ' appended by this loop.
                    If Not attrList Is Nothing And attrList.Count > 0 Then
                        For j = 0 To attrList.Count - 1
                            ' Each attr becomes a new Attribute, appended to this entity's list in
                            ' document order. The list is not cleared first.
                            tempAttribute = New EntityAndAttributeClasses.Attribute(tempDetail, Me)

                            ' Each of the single-value fields below comes from the first matching
                            ' child. An absent element leaves that property untouched by this
                            ' method.
                            detailNode = attrList.Item(j).SelectSingleNode("attrlabl")
                            If detailNode IsNot Nothing Then tempAttribute.Label = detailNode.InnerText

                            detailNode = attrList.Item(j).SelectSingleNode("attrdef")
                            If detailNode IsNot Nothing Then tempAttribute.Definition = detailNode.InnerText

                            detailNode = attrList.Item(j).SelectSingleNode("attrdefs")
                            If detailNode IsNot Nothing Then tempAttribute.DefinitionSource = detailNode.InnerText

                            detailNode = attrList.Item(j).SelectSingleNode("attrmfrq")
                            If detailNode IsNot Nothing Then tempAttribute.MeasurementFrequency = detailNode.InnerText

                            ' attrva and attrvae both sit under attrvai and fill
                            ' AccuracyInformation independently, so either may appear without the
                            ' other.
                            detailNode = attrList.Item(j).SelectSingleNode("attrvai/attrva")
                            If detailNode IsNot Nothing Then tempAttribute.AccuracyInformation.Value = detailNode.InnerText

                            detailNode = attrList.Item(j).SelectSingleNode("attrvai/attrvae")
                            If detailNode IsNot Nothing Then tempAttribute.AccuracyInformation.Explanation = detailNode.InnerText

                            beginDateList = attrList.Item(j).SelectNodes("begdatea")
                            ' Both date lists are fetched before the check below, since that test
                            ' compares their counts.
                            endDateList = attrList.Item(j).SelectNodes("enddatea")
                            ' Dates are loaded only when there is at least one begdatea, at least
                            ' one enddatea, and no more end dates than begin dates. Otherwise the
                            ' attribute's DateList is left as it was. Begin and end dates are
                            ' paired by position: with 3 begdatea and 2 enddatea, the third entry
                            ' gets no EndingDate.
                            If Not beginDateList Is Nothing And beginDateList.Count > 0 And Not endDateList Is Nothing And endDateList.Count > 0 And beginDateList.Count >= endDateList.Count Then
                                ' Cleared only after the test passes. With 2 begdatea and 3
                                ' enddatea the test fails, so DateList keeps its earlier entries
                                ' and none of the five dates is read.
                                tempAttribute.DateList.Clear()
                                For k = 0 To beginDateList.Count - 1
                                    ' Each begdatea yields one AttributeDate. For begin dates A
                                    ' and B with a single end date X, the list becomes A with end
                                    ' X, then B with no end.
                                    tempBeginDate = New EntityAndAttributeClasses.AttributeDate(tempAttribute, Me)
                                    tempBeginDate.BeginningDate = beginDateList.Item(k).InnerText
                                    ' This guards the shorter end-date list. Begin dates past its
                                    ' end are added without EndingDate being set.
                                    If k < endDateList.Count Then
                                        tempBeginDate.EndingDate = endDateList.Item(k).InnerText
                                    End If
                                    tempAttribute.DateList.Add(tempBeginDate)
                                Next
                            End If

                            domvList = attrList.Item(j).SelectNodes("attrdomv")
                            ' Domains are read independently of dates, so a failed date check
                            ' above does not stop the domains from loading.
                            If Not domvList Is Nothing And domvList.Count > 0 Then
                                ' DomainList is replaced only when the attr has at least one
                                ' attrdomv. Otherwise it keeps what it had.
                                tempAttribute.DomainList.Clear()
                                For k = 0 To domvList.Count - 1
                                    ' Each attrdomv yields exactly one AttributeDomain, even when
                                    ' it holds none of udom, codesetd, rdom or edom. In that case
                                    ' DomainType is not set by this method.
                                    tempAttrDom = New EntityAndAttributeClasses.AttributeDomain(tempAttribute, Me)
                                    ' Each check below can overwrite DomainType. If one attrdomv
                                    ' holds several kinds, the last match wins, in the order
                                    ' Unrepresentable, Codeset, Ranged, Enumerated.
                                    detailNode = domvList.Item(k).SelectSingleNode("udom")
                                    ' udom is tested first, so any later match in the same
                                    ' attrdomv replaces the Unrepresentable type, although
                                    ' UnrepresentableDomain keeps its text.
                                    If detailNode IsNot Nothing Then
                                        tempAttrDom.DomainType = EntityAndAttributeClasses.AttributeDomainType.Unrepresentable
                                        tempAttrDom.UnrepresentableDomain = detailNode.InnerText
                                    End If

                                    detailNode = domvList.Item(k).SelectSingleNode("codesetd/codesetn")
                                    ' Only the first codesetd is consulted, and the type switches
                                    ' to Codeset only when its codesetn is present.
                                    If detailNode IsNot Nothing Then
                                        tempAttrDom.DomainType = EntityAndAttributeClasses.AttributeDomainType.Codeset
                                        tempAttrDom.CodesetDomain.Name = detailNode.InnerText
                                    End If

                                    ' Only codesetn and rdommin set the domain type. codesets,
                                    ' rdommax, attrunit and attrmres fill their fields without
                                    ' changing it.
                                    detailNode = domvList.Item(k).SelectSingleNode("codesetd/codesets")
                                    If detailNode IsNot Nothing Then
                                        tempAttrDom.CodesetDomain.Source = detailNode.InnerText
                                    End If

                                    detailNode = domvList.Item(k).SelectSingleNode("rdom/rdommin")
                                    ' An rdom holding rdommax but no rdommin fills Maximum without
                                    ' marking the domain Ranged.
                                    If detailNode IsNot Nothing Then
                                        tempAttrDom.DomainType = EntityAndAttributeClasses.AttributeDomainType.Ranged
                                        tempAttrDom.RangeDomain.Minimum = detailNode.InnerText
                                    End If

                                    detailNode = domvList.Item(k).SelectSingleNode("rdom/rdommax")
                                    If detailNode IsNot Nothing Then
                                        tempAttrDom.RangeDomain.Maximum = detailNode.InnerText
                                    End If

                                    detailNode = domvList.Item(k).SelectSingleNode("rdom/attrunit")
                                    If detailNode IsNot Nothing Then
                                        tempAttrDom.RangeDomain.UnitsOfMeasure = detailNode.InnerText
                                    End If

                                    detailNode = domvList.Item(k).SelectSingleNode("rdom/attrmres")
                                    If detailNode IsNot Nothing Then
                                        tempAttrDom.RangeDomain.MeasurementResolution = detailNode.InnerText
                                    End If

                                    edomList = domvList.Item(k).SelectNodes("edom")
                                    ' A non-empty edom list makes the domain Enumerated, and each
                                    ' edom becomes one entry in order. A missing edomv, edomvd or
                                    ' edomvds leaves that field unset.
                                    If Not edomList Is Nothing And edomList.Count > 0 Then
                                        ' Example: an attrdomv with rdommin 0 and two edom entries
                                        ' ends as Enumerated, because edom is tested last, yet its
                                        ' RangeDomain still holds Minimum 0 and EnumeratedDomains
                                        ' gets two entries.
                                        tempAttrDom.DomainType = EntityAndAttributeClasses.AttributeDomainType.Enumerated
                                        For l = 0 To edomList.Count - 1
                                            ' Each enumerated value is linked to its domain
                                            ' through the constructor and appended in the order of
                                            ' the edom elements.
                                            tempEdom = New EntityAndAttributeClasses.AttributeDomainEnumerated(tempAttrDom, Me)
                                            detailNode = edomList.Item(l).SelectSingleNode("edomv")
                                            If detailNode IsNot Nothing Then
                                                tempEdom.Value = detailNode.InnerText
                                            End If

                                            detailNode = edomList.Item(l).SelectSingleNode("edomvd")
                                            If detailNode IsNot Nothing Then
                                                tempEdom.ValueDefinition = detailNode.InnerText
                                            End If
                                            detailNode = edomList.Item(l).SelectSingleNode("edomvds")
                                            If detailNode IsNot Nothing Then
                                                tempEdom.ValueDefinitionSource = detailNode.InnerText
                                            End If

                                            tempAttrDom.EnumeratedDomains.Add(tempEdom)
                                        Next
                                    End If

                                    ' Appended after all its parts are read, so DomainList order
                                    ' follows attrdomv order.
                                    tempAttribute.DomainList.Add(tempAttrDom)
                                Next
                            End If
                            ' The attribute is added even when none of its children were found, so
                            ' the Attributes count equals the number of attr elements.
                            tempDetail.Attributes.Add(tempAttribute)
                        Next
                    End If

                    ' Added whether or not it has an entity type or attributes, so
                    ' DetailedDescriptions matches the detailed elements one for one.
                    _EntityAndAttribute.DetailedDescriptions.Add(tempDetail)
                Next
            End If
        End Sub

#End Region 'Entity And Attribute

#Region "Distributions"
        ''' <summary>
        ''' Each distinfo is handed in turn to the part readers below, together with its new
        ''' Distribution. Each reader is given a different member of that Distribution to fill.
        ''' </summary>
        Private Sub PopulateDistribution()
            Dim distList As XmlNodeList
            Dim tempDist As Distribution
            Dim i As Integer

            ' "//distinfo" collects every distinfo anywhere in the document. Each becomes its own
            ' Distribution, in document order.
            distList = _XML.SelectNodes("//distinfo")
            If Not distList Is Nothing And distList.Count > 0 Then
                ' The existing list is replaced only when at least one distinfo exists. Otherwise
                ' earlier distributions remain.
                _Distributions.Clear()
                For i = 0 To distList.Count - 1
                    ' Each Distribution gets this MetadataMain at creation, and the order objects
                    ' built further down get it too.
                    tempDist = New Distribution(Me)
                    ' The distribution is marked loaded before its parts are read. A distinfo with
                    ' none of the expected children still counts as loaded.
                    tempDist.Loaded = True
                    ' The part readers run in a fixed order, but each reads only its own child
                    ' elements of this distinfo, so reordering these calls does not change which
                    ' element fills which member.
                    PopulateDistributor(distList.Item(i), tempDist)
                    PopulateResourceDescription(distList.Item(i), tempDist)
                    PopulateLiability(distList.Item(i), tempDist)
                    PopulateCustomOrder(distList.Item(i), tempDist)
                    PopulatePrereqs(distList.Item(i), tempDist)
                    PopulateAvailTimePeriod(distList.Item(i), tempDist)
                    PopulateStandardOrder(distList.Item(i), tempDist)
                    ' The Distribution is appended after all parts are read, so _Distributions
                    ' order matches distinfo order.
                    _Distributions.Add(tempDist)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Reads the distributor contact of one distinfo, using only its first distrib child.
        ''' </summary>
        Private Sub PopulateDistributor(ByRef node As XmlNode, ByRef currDist As Distribution)
            Dim temp, cntInfoNode As XmlNode
            temp = node.SelectSingleNode("distrib")
            If Not temp Is Nothing Then
                cntInfoNode = temp.SelectSingleNode("cntinfo")
                ' Only contact details under distrib/cntinfo are read. A distrib without cntinfo
                ' leaves Distributor as it was.
                If Not cntInfoNode Is Nothing Then PopulateContact(cntInfoNode, currDist.Distributor)
            End If
        End Sub

        Private Sub PopulateResourceDescription(ByRef node As XmlNode, ByRef currDist As Distribution)
            Dim temp As XmlNode
            temp = node.SelectSingleNode("resdesc")
            ' Like the other single-field readers here, this reads the first direct child only and
            ' leaves the field unchanged when the element is absent.
            If Not temp Is Nothing Then currDist.ResourceDescription = temp.InnerText
        End Sub

        ''' <summary>
        ''' distliab, like resdesc, custom and techpreq, is taken as InnerText, so any nested markup
        ''' inside it is flattened into one string.
        ''' </summary>
        Private Sub PopulateLiability(ByRef node As XmlNode, ByRef currDist As Distribution)
            Dim temp As XmlNode
            temp = node.SelectSingleNode("distliab")
            If Not temp Is Nothing Then currDist.DistributionLiability = temp.InnerText
        End Sub

        Private Sub PopulateCustomOrder(ByRef node As XmlNode, ByRef currDist As Distribution)
            Dim temp As XmlNode
            temp = node.SelectSingleNode("custom")
            If Not temp Is Nothing Then currDist.CustomOrderProcess = temp.InnerText
        End Sub

        ''' <summary>
        ''' Only a direct techpreq child of this distinfo is read. A techpreq at any other depth is
        ''' not found.
        ''' </summary>
        Private Sub PopulatePrereqs(ByRef node As XmlNode, ByRef currDist As Distribution)
            Dim temp As XmlNode
            temp = node.SelectSingleNode("techpreq")
            If Not temp Is Nothing Then currDist.TechnicalPrerequisites = temp.InnerText
        End Sub


        ''' <summary>
        ''' Fills the availability time period of one distinfo from availabl/timeinfo.
        ''' </summary>
        Private Sub PopulateAvailTimePeriod(ByRef node As XmlNode, ByRef currDist As Distribution)
            Dim temp, timeNode As XmlNode
            ' Only the first availabl is read, and only its timeinfo fills AvailableTimePeriod.
            temp = node.SelectSingleNode("availabl")
            If Not temp Is Nothing Then
                timeNode = temp.SelectSingleNode("timeinfo")
                If Not timeNode Is Nothing Then
                    ' PopulateTimePeriod is handed the existing AvailableTimePeriod to fill. An
                    ' availabl without timeinfo leaves that object unchanged.
                    PopulateTimePeriod(timeNode, currDist.AvailableTimePeriod)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Reads every stdorder of the distinfo, the elements SaveStandardOrder writes. A stdorder
        ''' with digform children is a digital order, otherwise it stays non-digital.
        ''' </summary>
        Private Sub PopulateStandardOrder(ByRef node As XmlNode, ByRef currDist As Distribution)
            ' Each direct stdorder child becomes one StandardOrderProcess, appended to
            ' currDist.StandardOrderProcess. That list is not cleared here, so orders add to
            ' whatever it already holds.
            For Each orderXML As XmlNode In node.SelectNodes("stdorder")
                Dim currOrder As New DistributionClasses.StandardOrderProcess(currDist, Me)
                ' Each ReadText call here gets the field's present value as its last argument, and
                ' its result is assigned back to that field. What happens when the path is missing
                ' is decided by ReadText.
                currOrder.NonDigitalOrder = ReadText(orderXML, "nondig", currOrder.NonDigitalOrder)

                For Each digXML As XmlNode In orderXML.SelectNodes("digform")
                    ' Assigned once for each digform, always to the same value. A stdorder with
                    ' three digform elements is Digital and holds three DigitalOrder entries.
                    currOrder.ProcessType = DistributionClasses.OrderProcessType.Digital
                    Dim currDigital As New DistributionClasses.DigitalOrder(currOrder, Me)
                    With currDigital.TransferInformation
                        .FormatName = ReadText(digXML, "digtinfo/formname", .FormatName)
                        ' formvern is tested first. If both formvern and formverd exist, only
                        ' formvern is read and the type is VersionNumber. With neither,
                        ' FormatVersionType and FormatVersion are left as they were.
                        If digXML.SelectSingleNode("digtinfo/formvern") IsNot Nothing Then
                            .FormatVersionType = DistributionClasses.FormatVersionType.VersionNumber
                            .FormatVersion = ReadText(digXML, "digtinfo/formvern", .FormatVersion)
                        ElseIf digXML.SelectSingleNode("digtinfo/formverd") IsNot Nothing Then
                            .FormatVersionType = DistributionClasses.FormatVersionType.VersionDate
                            .FormatVersion = ReadText(digXML, "digtinfo/formverd", .FormatVersion)
                        End If
                        ' These four fields come from the first digtinfo only. A second digtinfo
                        ' under the same digform is not read.
                        .FormatSpecification = ReadText(digXML, "digtinfo/formspec", .FormatSpecification)
                        .FormatInformationContent = ReadText(digXML, "digtinfo/formcont", .FormatInformationContent)
                        .FileDecompressionTechnique = ReadText(digXML, "digtinfo/filedec", .FileDecompressionTechnique)
                        .FileTransferSize = ReadText(digXML, "digtinfo/transize", .FileTransferSize)
                    End With

                    ' The nesting runs digform, digtopt, onlinopt or offoptn, then computer. Each
                    ' level builds an object with its parent, fills it, and appends it to the
                    ' parent's list only after its own children are added.
                    For Each optXML As XmlNode In digXML.SelectNodes("digtopt")
                        Dim currOption As New DistributionClasses.TransferOption(currDigital, Me)
                        For Each onXML As XmlNode In optXML.SelectNodes("onlinopt")
                            Dim currOnline As New DistributionClasses.OnlineTransfer(currOption, Me)
                            For Each compXML As XmlNode In onXML.SelectNodes("computer")
                                Dim currComputer As New DistributionClasses.ComputerContactInfo(currOnline, Me)
                                ' networka is tested before dialinst, so a computer element
                                ' holding both is treated as a network address only. With neither,
                                ' the contact is still added with its ContactType not set here.
                                If compXML.SelectSingleNode("networka") IsNot Nothing Then
                                    currComputer.ContactType = DistributionClasses.ComputerContactType.NetworkAddress
                                    ' ReadTextList is given the NetworkAddresses list itself and
                                    ' its result is not assigned, so any values it reads must land
                                    ' in that list directly.
                                    ReadTextList(compXML, "networka/networkr", currComputer.NetworkAddresses)
                                ElseIf compXML.SelectSingleNode("dialinst") IsNot Nothing Then
                                    currComputer.ContactType = DistributionClasses.ComputerContactType.DialupInstructions
                                    With currComputer.DialupInstructions
                                        .LowestBPS = ReadText(compXML, "dialinst/lowbps", .LowestBPS)
                                        .HighestBPS = ReadText(compXML, "dialinst/highbps", .HighestBPS)
                                        .NumDatabits = ReadText(compXML, "dialinst/numdata", .NumDatabits)
                                        .StopBits = ReadText(compXML, "dialinst/numstop", .StopBits)
                                        .Parity = ReadText(compXML, "dialinst/parity", .Parity)
                                        .CompressionSupport = ReadText(compXML, "dialinst/compress", .CompressionSupport)
                                        ' The telephone and file lists are filled the same way as
                                        ' the network addresses, through the lists held by
                                        ' DialupInstructions.
                                        ReadTextList(compXML, "dialinst/dialtel", .DialupTelephoneNumbers)
                                        ReadTextList(compXML, "dialinst/dialfile", .DialupFilenames)
                                    End With
                                End If
                                currOnline.ComputerContacts.Add(currComputer)
                            Next
                            ' accinstr and oncomp belong to the onlinopt, not to any computer, so
                            ' they are read once after all computer contacts are added.
                            currOnline.AccessInstructions = ReadText(onXML, "accinstr", currOnline.AccessInstructions)
                            currOnline.OnlineComputerAndOperatingSystem = ReadText(onXML, "oncomp", currOnline.OnlineComputerAndOperatingSystem)
                            currOption.OnlineTransfer.Add(currOnline)
                        Next

                        ' Online and offline options are collected separately. A digtopt can hold
                        ' both kinds, and each goes to its own list on the TransferOption.
                        For Each offXML As XmlNode In optXML.SelectNodes("offoptn")
                            Dim currOffline As New DistributionClasses.OfflineTransfer(currOption, Me)
                            currOffline.OfflineMedia = ReadText(offXML, "offmedia", currOffline.OfflineMedia)
                            ' Recording densities may repeat, and all of them are passed to
                            ' ReadTextList, while recdenu is read as a single value.
                            ReadTextList(offXML, "reccap/recden", currOffline.RecordingCapacity.RecordingDensities)
                            currOffline.RecordingCapacity.RecordingDensityUnits = ReadText(offXML, "reccap/recdenu", currOffline.RecordingCapacity.RecordingDensityUnits)
                            ReadTextList(offXML, "recfmt", currOffline.RecordingFormats)
                            currOffline.CompatibilityInfo = ReadText(offXML, "compat", currOffline.CompatibilityInfo)
                            currOption.OfflineTransfer.Add(currOffline)
                        Next
                        currDigital.TransferOptions.Add(currOption)
                    Next
                    ' A digform with no digtopt still yields a DigitalOrder, with no transfer
                    ' options added by this method.
                    currOrder.DigitalOrders.Add(currDigital)
                Next

                ' fees, ordering and turnarnd belong to the stdorder itself. They are read after
                ' the digform loop and apply to the whole order, whether it is digital or not.
                currOrder.Fees = ReadText(orderXML, "fees", currOrder.Fees)
                currOrder.OrderingInstructions = ReadText(orderXML, "ordering", currOrder.OrderingInstructions)
                currOrder.Turnaround = ReadText(orderXML, "turnarnd", currOrder.Turnaround)
                ' The order is appended only after all its digital parts and text fields are
                ' filled, so StandardOrderProcess follows stdorder document order.
                currDist.StandardOrderProcess.Add(currOrder)
            Next
        End Sub

#End Region 'Distributions

    End Class 'MetadataMain
End Namespace 'mwOpenMetadataManager.FGDCMetadata
