' Writes map projection parameters and entity-and-attribute descriptions from the in-memory
' metadata model into an XML tree. Each fixed projection routine checks
' SystemDefinitionValues.Count against the number of slots it writes, then copies list positions
' into fixed child element names under one projection element, so the order of values in that list
' is what ties the model to the XML. SaveMapProjParameters instead takes element names from the
' parallel SystemDefinitionParameterTypes list. SaveEntityAttribute runs only when
' _EntityAndAttribute.Loaded is set, and then writes overview descriptions before detailed
' descriptions under one eainfo node. Every element is obtained through GetOrCreateNode or
' GetOrCreateNodes and filled through InnerText or SaveText.
Option Explicit On

Imports System.Xml

Namespace FGDCMetadata
Partial Public Class MetadataMain

#Region "Spatial Reference Information"
    'Map Projection Parameters
#Region "Save Map Proj"
    ''' <summary>
    ''' Needs exactly four values. Slot 0 goes to stdparll or sfequat depending on
    ''' MapProjectionMercatorType, and slots 1 to 3 go to longcm, feast and fnorth. Any other count
    ''' writes nothing, not even the mercator element. If the type matches neither case, slot 0 is
    ''' dropped but slots 1 to 3 are still written.
    ''' </summary>
    Private Sub SaveMapProjMercator(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count = 4 Then
            Dim node As XmlNode
            Dim parent As XmlNode

            parent = GetOrCreateNode(mapProjXML, "mercator")
            If mapProj.MapProjectionMercatorType = SpatialReferenceClasses.MapProjectionSystemMercatorType.StandardParallel Then
                node = GetOrCreateNode(parent, "stdparll")
                node.InnerText = mapProj.SystemDefinitionValues(0)
            ElseIf mapProj.MapProjectionMercatorType = SpatialReferenceClasses.MapProjectionSystemMercatorType.ScaleFactorAtEquator Then
                node = GetOrCreateNode(parent, "sfequat")
                node.InnerText = mapProj.SystemDefinitionValues(0)
            End If
            node = GetOrCreateNode(parent, "longcm")
            node.InnerText = mapProj.SystemDefinitionValues(1)

            node = GetOrCreateNode(parent, "feast")
            node.InnerText = mapProj.SystemDefinitionValues(2)

            node = GetOrCreateNode(parent, "fnorth")
            node.InnerText = mapProj.SystemDefinitionValues(3)
        End If
    End Sub
    ''' <summary>
    ''' Needs exactly two values: slot 0 goes to feast and slot 1 to fnorth under modsak. Any other
    ''' count writes nothing.
    ''' </summary>
    Private Sub SaveMapProjAlaskaStereographic(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count = 2 Then
            Dim node As XmlNode
            Dim parent As XmlNode

            parent = GetOrCreateNode(mapProjXML, "modsak")

            node = GetOrCreateNode(parent, "feast")
            node.InnerText = mapProj.SystemDefinitionValues(0)
            node = GetOrCreateNode(parent, "fnorth")
            node.InnerText = mapProj.SystemDefinitionValues(1)
        End If
    End Sub
    ''' <summary>
    ''' Needs exactly three values, in the order longcm, feast, fnorth. Any other count leaves the
    ''' XML untouched.
    ''' </summary>
    Private Sub SaveMapProjMillerCylindrical(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count = 3 Then
            Dim node As XmlNode
            Dim parent As XmlNode

            parent = GetOrCreateNode(mapProjXML, "miller")

            node = GetOrCreateNode(parent, "longcm")
            node.InnerText = mapProj.SystemDefinitionValues(0)

            node = GetOrCreateNode(parent, "feast")
            node.InnerText = mapProj.SystemDefinitionValues(1)

            node = GetOrCreateNode(parent, "fnorth")
            node.InnerText = mapProj.SystemDefinitionValues(2)
        End If
    End Sub
    ''' <summary>
    ''' Slot 0 goes to sfctrlin whatever the line type. Azimuth then reads slots 1 to 5 and Point
    ''' reads slots 1 to 7. The count test here is an upper limit rather than the exact match used
    ''' by the other routines. A line type that is neither value writes only obqmerc and sfctrlin.
    ''' </summary>
    Private Sub SaveMapProjObliqueMercator(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count <= 8 Then
            Dim node As XmlNode
            Dim parent As XmlNode
            Dim subParent As XmlNode

            parent = GetOrCreateNode(mapProjXML, "obqmerc")

            node = GetOrCreateNode(parent, "sfctrlin")
            node.InnerText = mapProj.SystemDefinitionValues(0)

            If mapProj.MapProjectionObliqueMercatorLineType = SpatialReferenceClasses.MapProjectionSystemObliqueMercatorLineType.Azimuth Then
                ' azimangl and azimptl (slots 1 and 2) are grouped inside obqlazim.
                subParent = GetOrCreateNode(parent, "obqlazim")
                node = GetOrCreateNode(subParent, "azimangl")
                node.InnerText = mapProj.SystemDefinitionValues(1)
                node = GetOrCreateNode(subParent, "azimptl")
                node.InnerText = mapProj.SystemDefinitionValues(2)

                ' latprjo, feast and fnorth are siblings of obqlazim under obqmerc, not children
                ' of it.
                node = GetOrCreateNode(parent, "latprjo")
                node.InnerText = mapProj.SystemDefinitionValues(3)

                node = GetOrCreateNode(parent, "feast")
                node.InnerText = mapProj.SystemDefinitionValues(4)

                node = GetOrCreateNode(parent, "fnorth")
                node.InnerText = mapProj.SystemDefinitionValues(5)
            ElseIf mapProj.MapProjectionObliqueMercatorLineType = SpatialReferenceClasses.MapProjectionSystemObliqueMercatorLineType.Point Then
                subParent = GetOrCreateNode(parent, "obqlpt")
                ' The list holds both latitudes before both longitudes (slots 1, 2 then 3, 4), but
                ' the XML is written pair by pair. Index 0 gets obqllat = slot 1 and obqllong =
                ' slot 3, and index 1 gets obqllat = slot 2 and obqllong = slot 4. A count of 2 is
                ' passed on every call.
                node = GetOrCreateNodes(subParent, "obqllat", 0, 2)
                node.InnerText = mapProj.SystemDefinitionValues(1)
                node = GetOrCreateNodes(subParent, "obqllong", 0, 2)
                node.InnerText = mapProj.SystemDefinitionValues(3)
                node = GetOrCreateNodes(subParent, "obqllat", 1, 2)
                node.InnerText = mapProj.SystemDefinitionValues(2)
                node = GetOrCreateNodes(subParent, "obqllong", 1, 2)
                node.InnerText = mapProj.SystemDefinitionValues(4)

                ' In the Point layout the trailing latprjo, feast and fnorth move to slots 5 to 7,
                ' two places later than in the Azimuth layout.
                node = GetOrCreateNode(parent, "latprjo")
                node.InnerText = mapProj.SystemDefinitionValues(5)

                node = GetOrCreateNode(parent, "feast")
                node.InnerText = mapProj.SystemDefinitionValues(6)

                node = GetOrCreateNode(parent, "fnorth")
                node.InnerText = mapProj.SystemDefinitionValues(7)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Needs exactly four values, in the order longpc, latprjc, feast, fnorth under orthogr.
    ''' </summary>
    Private Sub SaveMapProjOrthographic(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count = 4 Then
            Dim node As XmlNode
            Dim parent As XmlNode

            parent = GetOrCreateNode(mapProjXML, "orthogr")

            node = GetOrCreateNode(parent, "longpc")
            node.InnerText = mapProj.SystemDefinitionValues(0)

            node = GetOrCreateNode(parent, "latprjc")
            node.InnerText = mapProj.SystemDefinitionValues(1)

            node = GetOrCreateNode(parent, "feast")
            node.InnerText = mapProj.SystemDefinitionValues(2)

            node = GetOrCreateNode(parent, "fnorth")
            node.InnerText = mapProj.SystemDefinitionValues(3)
        End If
    End Sub
    ''' <summary>
    ''' Needs exactly four values. Slot 0 always goes to svlong. Slot 1 goes to stdparll or sfprjorg
    ''' according to MapProjectionPolarStereoType. If the type is neither, slot 1 is skipped while
    ''' feast and fnorth still take slots 2 and 3.
    ''' </summary>
    Private Sub SaveMapProjPolarStereographic(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count = 4 Then
            Dim node As XmlNode
            Dim parent As XmlNode

            parent = GetOrCreateNode(mapProjXML, "polarst")
            node = GetOrCreateNode(parent, "svlong")
            node.InnerText = mapProj.SystemDefinitionValues(0)
            If mapProj.MapProjectionPolarStereoType = SpatialReferenceClasses.MapProjectionSystemPolarStereoType.StandardParallel Then
                node = GetOrCreateNode(parent, "stdparll")
                node.InnerText = mapProj.SystemDefinitionValues(1)
            ElseIf mapProj.MapProjectionPolarStereoType = SpatialReferenceClasses.MapProjectionSystemPolarStereoType.ScaleFactorAtProjectionOrigin Then
                node = GetOrCreateNode(parent, "sfprjorg")
                node.InnerText = mapProj.SystemDefinitionValues(1)
            End If

            node = GetOrCreateNode(parent, "feast")
            node.InnerText = mapProj.SystemDefinitionValues(2)

            node = GetOrCreateNode(parent, "fnorth")
            node.InnerText = mapProj.SystemDefinitionValues(3)
        End If
    End Sub
    ''' <summary>
    ''' Needs exactly four values, in the order longcm, latprjo, feast, fnorth under polycon.
    ''' </summary>
    Private Sub SaveMapProjPolyconic(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count = 4 Then
            Dim node As XmlNode
            Dim parent As XmlNode

            parent = GetOrCreateNode(mapProjXML, "polycon")

            node = GetOrCreateNode(parent, "longcm")
            node.InnerText = mapProj.SystemDefinitionValues(0)

            node = GetOrCreateNode(parent, "latprjo")
            node.InnerText = mapProj.SystemDefinitionValues(1)

            node = GetOrCreateNode(parent, "feast")
            node.InnerText = mapProj.SystemDefinitionValues(2)

            node = GetOrCreateNode(parent, "fnorth")
            node.InnerText = mapProj.SystemDefinitionValues(3)
        End If
    End Sub
    ''' <summary>
    ''' Needs exactly three values, in the order longpc, feast, fnorth under robinson.
    ''' </summary>
    Private Sub SaveMapProjRobinson(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count = 3 Then
            Dim node As XmlNode
            Dim parent As XmlNode

            parent = GetOrCreateNode(mapProjXML, "robinson")

            node = GetOrCreateNode(parent, "longpc")
            node.InnerText = mapProj.SystemDefinitionValues(0)

            node = GetOrCreateNode(parent, "feast")
            node.InnerText = mapProj.SystemDefinitionValues(1)

            node = GetOrCreateNode(parent, "fnorth")
            node.InnerText = mapProj.SystemDefinitionValues(2)
        End If
    End Sub
    ''' <summary>
    ''' Needs exactly three values, in the order longcm, feast, fnorth under sinusoid.
    ''' </summary>
    Private Sub SaveMapProjSinusoidal(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count = 3 Then
            Dim node As XmlNode
            Dim parent As XmlNode

            parent = GetOrCreateNode(mapProjXML, "sinusoid")

            node = GetOrCreateNode(parent, "longcm")
            node.InnerText = mapProj.SystemDefinitionValues(0)
            node = GetOrCreateNode(parent, "feast")
            node.InnerText = mapProj.SystemDefinitionValues(1)

            node = GetOrCreateNode(parent, "fnorth")
            node.InnerText = mapProj.SystemDefinitionValues(2)
        End If
    End Sub
    ''' <summary>
    ''' Needs exactly four values. Slots 0 and 1 go to landsat and pathnum, then feast and fnorth,
    ''' all under spaceobq.
    ''' </summary>
    Private Sub SaveMapProjLandsat(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count = 4 Then
            Dim node As XmlNode
            Dim parent As XmlNode

            parent = GetOrCreateNode(mapProjXML, "spaceobq")

            node = GetOrCreateNode(parent, "landsat")
            node.InnerText = mapProj.SystemDefinitionValues(0)

            node = GetOrCreateNode(parent, "pathnum")
            node.InnerText = mapProj.SystemDefinitionValues(1)

            node = GetOrCreateNode(parent, "feast")
            node.InnerText = mapProj.SystemDefinitionValues(2)

            node = GetOrCreateNode(parent, "fnorth")
            node.InnerText = mapProj.SystemDefinitionValues(3)
        End If
    End Sub
    ''' <summary>
    ''' Needs exactly four values, in the same slot order as the orthographic routine but under
    ''' stereo.
    ''' </summary>
    Private Sub SaveMapProjStereographic(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count = 4 Then
            Dim node As XmlNode
            Dim parent As XmlNode

            parent = GetOrCreateNode(mapProjXML, "stereo")

            node = GetOrCreateNode(parent, "longpc")
            node.InnerText = mapProj.SystemDefinitionValues(0)

            node = GetOrCreateNode(parent, "latprjc")
            node.InnerText = mapProj.SystemDefinitionValues(1)

            node = GetOrCreateNode(parent, "feast")
            node.InnerText = mapProj.SystemDefinitionValues(2)

            node = GetOrCreateNode(parent, "fnorth")
            node.InnerText = mapProj.SystemDefinitionValues(3)
        End If
    End Sub
    ''' <summary>
    ''' Needs exactly five values. For example, a list of (a, b, c, d, e) writes sfctrmer = a,
    ''' longcm = b, latprjo = c, feast = d and fnorth = e under transmer.
    ''' </summary>
    Private Sub SaveMapProjTransverseMercator(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count = 5 Then
            Dim node As XmlNode
            Dim parent As XmlNode

            parent = GetOrCreateNode(mapProjXML, "transmer")

            node = GetOrCreateNode(parent, "sfctrmer")
            node.InnerText = mapProj.SystemDefinitionValues(0)

            node = GetOrCreateNode(parent, "longcm")
            node.InnerText = mapProj.SystemDefinitionValues(1)

            node = GetOrCreateNode(parent, "latprjo")
            node.InnerText = mapProj.SystemDefinitionValues(2)

            node = GetOrCreateNode(parent, "feast")
            node.InnerText = mapProj.SystemDefinitionValues(3)

            node = GetOrCreateNode(parent, "fnorth")
            node.InnerText = mapProj.SystemDefinitionValues(4)
        End If
    End Sub
    ''' <summary>
    ''' Needs exactly three values, in the order longcm, feast, fnorth under vdgrin.
    ''' </summary>
    Private Sub SaveMapProjVanDerGrintent(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count = 3 Then
            Dim node As XmlNode
            Dim parent As XmlNode

            parent = GetOrCreateNode(mapProjXML, "vdgrin")

            node = GetOrCreateNode(parent, "longcm")
            node.InnerText = mapProj.SystemDefinitionValues(0)

            node = GetOrCreateNode(parent, "feast")
            node.InnerText = mapProj.SystemDefinitionValues(1)

            node = GetOrCreateNode(parent, "fnorth")
            node.InnerText = mapProj.SystemDefinitionValues(2)
        End If
    End Sub
    ''' <summary>
    ''' Element names come from SystemDefinitionParameterTypes, paired by position with
    ''' SystemDefinitionValues. The two lists must be the same length, or nothing is written.
    ''' Ordinary entries become direct children of mapprojp in list order. Entries named azimangl or
    ''' obqllat start groups that take in the entries that follow them.
    ''' </summary>
    Private Sub SaveMapProjParameters(ByRef mapProjXML As XmlNode, ByRef mapProj As SpatialReferenceClasses.MapProjection)
        If mapProj.SystemDefinitionValues.Count = mapProj.SystemDefinitionParameterTypes.Count Then
            Dim mapProjNode As XmlNode
            Dim paramNodeParent As XmlNode
            Dim paramNode As XmlNode
            Dim i As Integer

            mapProjNode = GetOrCreateNode(mapProjXML, "mapprojp")
            For i = 0 To mapProj.SystemDefinitionValues.Count - 1
                ' An azimangl entry is written together with the next entry inside obqlazim, and
                ' the second element takes the next entry's own name. For example, the types
                ' (sfctrlin, azimangl, azimptl, latprjo) write sfctrlin at i=0, obqlazim with two
                ' children at i=1, and latprjo at i=3.
                If mapProj.SystemDefinitionParameterTypes(i) = "azimangl" Then
                    paramNodeParent = GetOrCreateNode(mapProjNode, "obqlazim")

                    paramNode = GetOrCreateNode(paramNodeParent, mapProj.SystemDefinitionParameterTypes(i))
                    paramNode.InnerText = mapProj.SystemDefinitionValues(i)
                    paramNode = GetOrCreateNode(paramNodeParent, mapProj.SystemDefinitionParameterTypes(i + 1))
                    paramNode.InnerText = mapProj.SystemDefinitionValues(i + 1)
                    ' Moving the For variable inside the loop is what consumes the paired entry;
                    ' Next then adds the remaining 1.
                    i += 1
                ElseIf mapProj.SystemDefinitionParameterTypes(i) = "obqllat" Then
                    paramNodeParent = GetOrCreateNode(mapProjNode, "obqlpt")

                    paramNode = GetOrCreateNodes(paramNodeParent, mapProj.SystemDefinitionParameterTypes(i), 0, 2)
                    paramNode.InnerText = mapProj.SystemDefinitionValues(i)
                    paramNode = GetOrCreateNodes(paramNodeParent, mapProj.SystemDefinitionParameterTypes(i + 2), 0, 2)
                    paramNode.InnerText = mapProj.SystemDefinitionValues(i + 2)

                    paramNode = GetOrCreateNodes(paramNodeParent, mapProj.SystemDefinitionParameterTypes(i + 1), 1, 2)
                    paramNode.InnerText = mapProj.SystemDefinitionValues(i + 1)
                    paramNode = GetOrCreateNodes(paramNodeParent, mapProj.SystemDefinitionParameterTypes(i + 3), 1, 2)
                    paramNode.InnerText = mapProj.SystemDefinitionValues(i + 3)
                    ' Skips the three consumed entries, so Next lands on the entry after the
                    ' block.
                    i += 3
                Else
                    paramNode = GetOrCreateNode(mapProjNode, mapProj.SystemDefinitionParameterTypes(i))
                    paramNode.InnerText = mapProj.SystemDefinitionValues(i)
                End If
            Next
        End If
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Entry point for the eainfo section. When _EntityAndAttribute.Loaded is false, the XML is
    ''' left untouched.
    ''' </summary>
    Private Sub SaveEntityAttribute(ByRef root As XmlNode)
        Dim node As XmlNode

        If _EntityAndAttribute.Loaded Then
            node = GetOrCreateNode(root, "eainfo")

            ' Both child savers write under this node, so neither runs if the lookup returns
            ' Nothing.
            If Not node Is Nothing Then
                Me.SaveOverviewDescription(node)
                Me.SaveDetailedDescription(node)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes one overview element per entry of OverviewDescriptions. Each holds an optional eaover
    ''' and any number of eadetcit citations. Both levels use the same pattern: one GetOrCreateNodes
    ''' call with index -1 and the full count, then one call per index with that same count to get
    ''' the element to fill.
    ''' </summary>
    Private Sub SaveOverviewDescription(ByRef node As XmlNode)
        Dim childNode As XmlNode
        ' This call with index -1 is made before the loop. The indexed calls below pass the same
        ' count, so keep the two in step if the source list changes.
        GetOrCreateNodes(node, "overview", -1, _EntityAndAttribute.OverviewDescriptions.Count)
        Dim i As Integer
        Dim parent As XmlNode
        Dim j As Integer

        For i = 0 To _EntityAndAttribute.OverviewDescriptions.Count - 1
            parent = GetOrCreateNodes(node, "overview", i, _EntityAndAttribute.OverviewDescriptions.Count)

            ' An empty Overview writes no eaover, and this code does not clear an eaover already
            ' present under that overview element.
            If _EntityAndAttribute.OverviewDescriptions(i).Overview <> "" Then
                childNode = GetOrCreateNode(parent, "eaover")
                childNode.InnerText = _EntityAndAttribute.OverviewDescriptions(i).Overview
            End If

            ' With zero citations, the -1 call is still made with a count of 0, and the loop below
            ' runs no times.
            GetOrCreateNodes(parent, "eadetcit", -1, _EntityAndAttribute.OverviewDescriptions(i).DetailCitation.Count)
            For j = 0 To _EntityAndAttribute.OverviewDescriptions(i).DetailCitation.Count - 1
                childNode = GetOrCreateNodes(parent, "eadetcit", j, _EntityAndAttribute.OverviewDescriptions(i).DetailCitation.Count)
                childNode.InnerText = _EntityAndAttribute.OverviewDescriptions(i).DetailCitation(j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes one detailed element per detailed description, in the element order
    ''' PopulateDetailedDescription reads. Each domain writes the kind its DomainType names.
    ''' </summary>
    Private Sub SaveDetailedDescription(ByRef node As XmlNode)
        Dim details As List(Of EntityAndAttributeClasses.EntityAttributeDetailedDescription) = _EntityAndAttribute.DetailedDescriptions
        ' Every repeating level below uses the same -1-then-indexed GetOrCreateNodes sequence:
        ' detailed, attr, attrdomv, edom, begdatea and enddatea. Each level passes its own list's
        ' count to both calls.
        GetOrCreateNodes(node, "detailed", -1, details.Count)
        For i As Integer = 0 To details.Count - 1
            Dim detailXML As XmlNode = GetOrCreateNodes(node, "detailed", i, details.Count)
            Dim typeXML As XmlNode = GetOrCreateNode(detailXML, "enttyp")
            ' Entity type fields always go through SaveText without an emptiness check, unlike
            ' eaover in the overview saver.
            SaveText(typeXML, "enttypl", details(i).EntityType.Label)
            SaveText(typeXML, "enttypd", details(i).EntityType.Definition)
            SaveText(typeXML, "enttypds", details(i).EntityType.DefinitionSource)

            Dim attrs As List(Of EntityAndAttributeClasses.Attribute) = details(i).Attributes
            GetOrCreateNodes(detailXML, "attr", -1, attrs.Count)
            For j As Integer = 0 To attrs.Count - 1
                Dim attrXML As XmlNode = GetOrCreateNodes(detailXML, "attr", j, attrs.Count)
                SaveText(attrXML, "attrlabl", attrs(j).Label)
                SaveText(attrXML, "attrdef", attrs(j).Definition)
                SaveText(attrXML, "attrdefs", attrs(j).DefinitionSource)

                Dim domains As List(Of EntityAndAttributeClasses.AttributeDomain) = attrs(j).DomainList
                GetOrCreateNodes(attrXML, "attrdomv", -1, domains.Count)
                For k As Integer = 0 To domains.Count - 1
                    Dim domXML As XmlNode = GetOrCreateNodes(attrXML, "attrdomv", k, domains.Count)
                    ' A domain whose DomainType matches no case still gets its attrdomv element
                    ' from the call above, but nothing is written inside it.
                    Select Case domains(k).DomainType
                        Case EntityAndAttributeClasses.AttributeDomainType.Enumerated
                            ' Each enumerated value gets its own edom holding value, definition
                            ' and source, indexed the same way as the outer lists.
                            GetOrCreateNodes(domXML, "edom", -1, domains(k).EnumeratedDomains.Count)
                            For l As Integer = 0 To domains(k).EnumeratedDomains.Count - 1
                                Dim edomXML As XmlNode = GetOrCreateNodes(domXML, "edom", l, domains(k).EnumeratedDomains.Count)
                                SaveText(edomXML, "edomv", domains(k).EnumeratedDomains(l).Value)
                                SaveText(edomXML, "edomvd", domains(k).EnumeratedDomains(l).ValueDefinition)
                                SaveText(edomXML, "edomvds", domains(k).EnumeratedDomains(l).ValueDefinitionSource)
                            Next
                        Case EntityAndAttributeClasses.AttributeDomainType.Ranged
                            ' A ranged domain writes a single rdom holding minimum, maximum, units
                            ' and resolution, in that order.
                            Dim rdomXML As XmlNode = GetOrCreateNode(domXML, "rdom")
                            SaveText(rdomXML, "rdommin", domains(k).RangeDomain.Minimum)
                            SaveText(rdomXML, "rdommax", domains(k).RangeDomain.Maximum)
                            SaveText(rdomXML, "attrunit", domains(k).RangeDomain.UnitsOfMeasure)
                            SaveText(rdomXML, "attrmres", domains(k).RangeDomain.MeasurementResolution)
                        Case EntityAndAttributeClasses.AttributeDomainType.Codeset
                            Dim codeXML As XmlNode = GetOrCreateNode(domXML, "codesetd")
                            SaveText(codeXML, "codesetn", domains(k).CodesetDomain.Name)
                            SaveText(codeXML, "codesets", domains(k).CodesetDomain.Source)
                        Case EntityAndAttributeClasses.AttributeDomainType.Unrepresentable
                            ' Unrepresentable text is written directly under attrdomv, with no
                            ' wrapper element.
                            SaveText(domXML, "udom", domains(k).UnrepresentableDomain)
                    End Select
                Next

                Dim dates As List(Of EntityAndAttributeClasses.AttributeDate) = attrs(j).DateList
                ' Begin and end dates are two parallel repeated elements sharing DateList's count,
                ' and both -1 calls come before the loop. With two dates, entry 0 fills begdatea
                ' and enddatea at index 0, and entry 1 fills index 1 of each.
                GetOrCreateNodes(attrXML, "begdatea", -1, dates.Count)
                GetOrCreateNodes(attrXML, "enddatea", -1, dates.Count)
                For k As Integer = 0 To dates.Count - 1
                    GetOrCreateNodes(attrXML, "begdatea", k, dates.Count).InnerText = dates(k).BeginningDate
                    GetOrCreateNodes(attrXML, "enddatea", k, dates.Count).InnerText = dates(k).EndingDate
                Next

                ' attrvai is created only if the value or the explanation is non-empty. Once it
                ' exists, both fields go through SaveText even if one is empty. Or evaluates both
                ' sides, so both properties are always read.
                If attrs(j).AccuracyInformation.Value <> "" Or attrs(j).AccuracyInformation.Explanation <> "" Then
                    Dim vaiXML As XmlNode = GetOrCreateNode(attrXML, "attrvai")
                    SaveText(vaiXML, "attrva", attrs(j).AccuracyInformation.Value)
                    SaveText(vaiXML, "attrvae", attrs(j).AccuracyInformation.Explanation)
                End If
                ' Measurement frequency is written for every attribute, after the domains, dates
                ' and accuracy block.
                SaveText(attrXML, "attrmfrq", attrs(j).MeasurementFrequency)
            Next
        Next
    End Sub
End Class
End Namespace
