' Keeps a metadata record both as an XmlDocument and as a set of section objects, and copies
' values between the two in each direction. Load parses the file, and each Populate method copies
' the text it finds by XPath into its section; where an element is missing, the section keeps its
' own value. Save walks the sections in a fixed order and writes their values back into the same
' document through GetOrCreateNode and GetOrCreateNodes. These reuse existing elements, so content
' the sections do not model survives. Repeated items are resized to the model's count, their inner
' elements are tracked in _Stale, and Save deletes whatever is left there once every section has
' written. The constructor or Load must run before Save, because both build the sections and the
' document that Save writes into.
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
        ''' The document Load parses and Save edits in place. Save never rebuilds it, which is how
        ''' elements that no section models reach the written file unchanged.
        ''' </summary>
        Private _XML As XmlDocument

        ''' <summary>
        ''' Elements inside the list items that the current save reuses and has not yet reached. Save
        ''' removes those left, so a list item keeps nothing of the item that stood in its place.
        ''' </summary>
        Private _Stale As New HashSet(Of XmlNode)

#Region "*** Metadata Document ***"

        ''' <summary>
        ''' Messages from setters that refused a value, one entry each.
        ''' </summary>
        Private _Errors As Collection

        ''' <summary>
        ''' Builds every section and an empty document. A new record counts as loaded in every
        ''' section, so Save writes them all.
        ''' </summary>
        Public Sub New()
            ' Created once here and afterwards only cleared, so a caller holding the Errors
            ' collection keeps seeing the current record's messages.
            _Errors = New Collection
            NewDocument()
        End Sub

        ''' <summary>
        ''' Replaces both the sections and the document with empty ones, giving the document a
        ''' declaration and a bare metadata root. SaveIdentification, SaveDataQuality,
        ''' SaveSpatialDataOrganization and SaveSpatialReference exit when their section is not
        ''' Loaded, so these flags are what make a new record's first Save write those sections.
        ''' </summary>
        Private Sub NewDocument()
            InitializeSections()
            _XML = New XmlDocument
            _XML.AppendChild(_XML.CreateXmlDeclaration("1.0", "UTF-8", Nothing))
            _XML.AppendChild(_XML.CreateElement("metadata"))
            _Identification.Loaded = True
            _DataQuality.Loaded = True
            _SpatialDataOrganization.Loaded = True
            _SpatialReference.Loaded = True
            _EntityAndAttribute.Loaded = True
            _Reference.Loaded = True
        End Sub

        ''' <summary>
        ''' Gives every section a fresh object that has this record as its owner, plus a new empty
        ''' distribution list. Both the constructor and Load call it, so no value carries over from
        ''' a previous record.
        ''' </summary>
        Private Sub InitializeSections()
            _Identification = New Identification(Me)
            _DataQuality = New DataQuality(Me)
            _SpatialDataOrganization = New DataOrganization(Me)
            _SpatialReference = New SpatialReference(Me)
            _EntityAndAttribute = New EntityAndAttribute(Me)
            _Distributions = New List(Of Distribution)
            _Reference = New Reference(Me)
        End Sub

        ''' <summary>
        ''' Reads the file into fresh sections. A file that does not exist yet is created as a new,
        ''' empty record.
        ''' </summary>
        Public Sub Load(ByVal Filename As String)
            ' Messages from the previous record are dropped before any setter can add new ones.
            _Errors.Clear()
            ' A missing file is not treated as an error: the record starts empty and is written at
            ' once, so the file exists when Load returns.
            If Not IO.File.Exists(Filename) Then
                NewDocument()
                Save(Filename)
                Exit Sub
            End If

            ' Unlike NewDocument, this path sets no Loaded flag itself; each Populate method sets
            ' it only for a section it finds in the file.
            InitializeSections()
            _XML = New XmlDocument
            ' With no resolver, the document loads without fetching any external resource the file
            ' might name, such as a DTD.
            _XML.XmlResolver = Nothing
            _XML.Load(Filename)

            ' PopulateIdentification, PopulateDataQuality, PopulateSpatialDataOrganization and
            ' PopulateSpatialReference look up their section with a // path. That matches the
            ' first such element at any depth, not only a direct child of the root.
            PopulateIdentification()
            PopulateDataQuality()
            PopulateSpatialDataOrganization()
            PopulateSpatialReference()
            PopulateEntityAttribute()
            PopulateDistribution()
            PopulateMetadataRef()
        End Sub

        ''' <summary>
        ''' Writes the sections into the document and saves it. Elements the model does not hold stay
        ''' as they were read, except inside list items, which hold only what the model holds for
        ''' them; a new record gets its sections in the standard's order.
        ''' </summary>
        Public Sub Save(ByVal Filename As String)
            ' When the document has no root element, a metadata root is appended, so every Save
            ' method below can rely on root existing.
            Dim root As XmlNode = _XML.DocumentElement
            If root Is Nothing Then root = _XML.AppendChild(_XML.CreateElement("metadata"))

            ' GetOrCreateNode appends a section element only when it is missing, which is why this
            ' call order sets the layout of a new file. A section added to a loaded file lands
            ' after every element already under root.
            SaveIdentification(root)
            SaveDataQuality(root)
            SaveSpatialDataOrganization(root)
            SaveSpatialReference(root)
            SaveEntityAttribute(root)
            SaveDistribution(root)
            SaveMetadataRef(root)
            ' Deletion waits until every section has written, because an element is spared only by
            ' being reached again during this save. Example: a browse item read with browsen,
            ' browsed and browset that now has only a Filename keeps browsen, while the other two
            ' stay in _Stale and are removed here. A surplus dsgpolyx is marked stale along with
            ' its dsgpoly and then removed when the rings shrink, leaving it with no parent, which
            ' the check skips.
            For Each node As XmlNode In _Stale
                If node.ParentNode IsNot Nothing Then node.ParentNode.RemoveChild(node)
            Next
            ' Cleared so the next save starts with no leftover marks.
            _Stale.Clear()

            _XML.Save(Filename)
        End Sub

        ''' <summary>
        ''' The document as XML text, as Save writes it to a file.
        ''' </summary>
        Public Overrides Function ToString() As String
            ' XmlDocument.Save writes the bytes in the declared encoding and leaves ms at its end.
            ' Reading from a second stream over a copy of those bytes therefore starts at the
            ' beginning, and the StreamReader decodes them back to text.
            Dim ms As New IO.MemoryStream
            _XML.Save(ms)
            Return New IO.StreamReader(New IO.MemoryStream(ms.ToArray)).ReadToEnd
        End Function

        ''' <summary>
        ''' Returns the same Collection for the object's whole life; Load empties it rather than
        ''' replacing it.
        ''' </summary>
        Public ReadOnly Property Errors() As Collection
            Get
                Return _Errors
            End Get
        End Property

        ''' <summary>
        ''' Load replaces this object, so a reference kept from before a Load still describes the
        ''' previous record, not the one now held.
        ''' </summary>
        Public ReadOnly Property Identification() As Identification
            Get
                Return _Identification
            End Get
        End Property

        Public ReadOnly Property DataQuality() As DataQuality
            Get
                Return _DataQuality
            End Get
        End Property

        Public ReadOnly Property SpatialDataOrganization() As DataOrganization
            Get
                Return _SpatialDataOrganization
            End Get
        End Property

        Public ReadOnly Property SpatialReference() As SpatialReference
            Get
                Return _SpatialReference
            End Get
        End Property

        Public ReadOnly Property EntityAndAttribute() As EntityAndAttribute
            Get
                Return _EntityAndAttribute
            End Get
        End Property

        ''' <summary>
        ''' The list itself is handed out, so callers add and remove distributions on it directly.
        ''' Load swaps in a new list.
        ''' </summary>
        Public ReadOnly Property Distributions() As List(Of Distribution)
            Get
                Return _Distributions
            End Get
        End Property

        Public ReadOnly Property Reference() As Reference
            Get
                Return _Reference
            End Get
        End Property

        ''' <summary>
        ''' Returns the first child of parent named name, appending a new one when there is none.
        ''' </summary>
        Public Function GetOrCreateNode(ByRef parent As XmlNode, ByVal name As String) As XmlNode
            ' SelectSingleNode treats name as an XPath relative to parent, so a plain name matches
            ' only direct children. A new element is created in parent's own document and goes
            ' after all its existing children.
            Dim node As XmlNode = parent.SelectSingleNode(name)
            If node Is Nothing Then
                node = parent.AppendChild(parent.OwnerDocument.CreateElement(name))
            End If
            ' Reaching a node takes it off the stale set, and that is what keeps it through the
            ' cleanup in Save. An element that SaveText skips because its value is empty is never
            ' reached, so if it lies inside a list item's marked content it is deleted.
            _Stale.Remove(node)
            Return node
        End Function

        ''' <summary>
        ''' Makes parent hold exactly count children named name: the last ones are removed, or new
        ''' ones are added after the last existing one (appended when there is none). Returns the
        ''' child at index, or Nothing for index -1. Index -1 also marks everything inside the
        ''' children as stale until the save reaches it again.
        ''' </summary>
        Public Function GetOrCreateNodes(ByRef parent As XmlNode, ByVal name As String, ByVal index As Integer, ByVal count As Integer) As XmlNode
            ' Only direct children named name match, in document order.
            Dim nodes As XmlNodeList = parent.SelectNodes(name)
            ' Shrinking removes from the end. With three children and count 1, i runs 2 then 1, so
            ' the first child is kept together with its content.
            For i As Integer = nodes.Count - 1 To count Step -1
                parent.RemoveChild(nodes(i))
            Next
            ' Growing starts at the current count. With one child and count 3, i=1 inserts after
            ' child 0 and i=2 after the one just inserted, so the new children sit together after
            ' the existing ones rather than after unrelated siblings. With no children, i=0
            ' appends and the rest follow it.
            For i As Integer = nodes.Count To count - 1
                Dim node As XmlNode = parent.OwnerDocument.CreateElement(name)
                If i = 0 Then
                    parent.AppendChild(node)
                Else
                    parent.InsertAfter(node, parent.SelectNodes(name)(i - 1))
                End If
            Next
            ' A non-negative index is looked up after resizing, so it must be below count. Callers
            ' pass the same count as in their -1 call, which makes the resize do nothing at this
            ' point.
            If index >= 0 Then
                Dim child As XmlNode = parent.SelectNodes(name)(index)
                _Stale.Remove(child)
                Return child
            End If
            ' Marking runs after the resize, so only the remaining children are marked: each child
            ' itself is kept, but everything below it must be reached again. Callers therefore
            ' make the -1 call before writing any item; if the marking ran after the writes, the
            ' fresh content would be deleted by Save.
            For Each node As XmlNode In parent.SelectNodes(name)
                _Stale.Remove(node)
                _Stale.UnionWith(node.SelectNodes(".//*").Cast(Of XmlNode))
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Text of the node at path under node, or current when there is none.
        ''' </summary>
        Private Function ReadText(ByRef node As XmlNode, ByVal path As String, ByVal current As String) As String
            ' path is an XPath relative to node. Callers pass the field's existing value as
            ' current, so a missing element leaves the model's value as it was, while a present
            ' but empty element sets the empty string.
            Dim tmpNode As XmlNode = node.SelectSingleNode(path)
            If tmpNode Is Nothing Then Return current
            Return tmpNode.InnerText
        End Function

        ''' <summary>
        ''' Adds the text of every node at path under node to list, in document order.
        ''' </summary>
        Private Sub ReadTextList(ByRef node As XmlNode, ByVal path As String, ByVal list As List(Of String))
            ' Entries are appended to whatever list already holds; nothing is cleared here.
            For Each tmpNode As XmlNode In node.SelectNodes(path)
                list.Add(tmpNode.InnerText)
            Next
        End Sub

        ''' <summary>
        ''' Writes value into the child name of node, leaving it out when value is empty.
        ''' </summary>
        Private Sub SaveText(ByRef node As XmlNode, ByVal name As String, ByVal value As String)
            ' An empty value creates nothing and leaves any existing element alone. Outside a list
            ' item that element keeps its old text; inside one it was marked stale, so Save
            ' removes it.
            If value <> "" Then
                GetOrCreateNode(node, name).InnerText = value
            End If
        End Sub

        ''' <summary>
        ''' Writes one child name of node per entry of list, blanks included.
        ''' </summary>
        Private Sub SaveTextList(ByRef node As XmlNode, ByVal name As String, ByVal list As List(Of String))
            ' The -1 call resizes and marks first, and each index call then returns an existing
            ' child. The list ends with one element per entry, in list order, and an empty list
            ' removes every such child.
            GetOrCreateNodes(node, name, -1, list.Count)
            For i As Integer = 0 To list.Count - 1
                GetOrCreateNodes(node, name, i, list.Count).InnerText = list(i)
            Next
        End Sub

#End Region

#Region "*** Identification ***"

        ''' <summary>
        ''' Filled in place by PopulateIdentification and written back by SaveIdentification.
        ''' </summary>
        Private _Identification As Identification

        ''' <summary>
        ''' Fills _Identification from the first idinfo in the document. Each field is assigned only
        ''' when its element exists.
        ''' </summary>
        Private Sub PopulateIdentification()
            ' Without an idinfo, the section keeps its fresh state and its Loaded flag stays as
            ' the new object has it.
            Dim idXML As XmlNode = _XML.SelectSingleNode("//idinfo")
            If idXML Is Nothing Then Exit Sub

            ' Set before any field is read, so an idinfo that is present but empty still counts as
            ' loaded.
            _Identification.Loaded = True
            ' Only the citeinfo inside citation is passed on; a citation element without one
            ' leaves the section's citation as it was constructed.
            Dim tmpNode As XmlNode = idXML.SelectSingleNode("citation/citeinfo")
            If Not tmpNode Is Nothing Then
                PopulateCitation(tmpNode, _Identification.Citation)
            End If

            _Identification.Abstract = ReadText(idXML, "descript/abstract", _Identification.Abstract)
            _Identification.Purpose = ReadText(idXML, "descript/purpose", _Identification.Purpose)
            _Identification.SupplementalInfo = ReadText(idXML, "descript/supplinf", _Identification.SupplementalInfo)

            ' The time period info and the currentness are read separately, and each is optional.
            tmpNode = idXML.SelectSingleNode("timeperd/timeinfo")
            If Not tmpNode Is Nothing Then
                PopulateTimePeriod(tmpNode, _Identification.TimePeriod.TimePeriodInfo)
            End If
            _Identification.TimePeriod.Currentness = ReadText(idXML, "timeperd/current", _Identification.TimePeriod.Currentness)

            _Identification.Status.Progress = ReadText(idXML, "status/progress", _Identification.Status.Progress)
            _Identification.Status.UpdateFrequency = ReadText(idXML, "status/update", _Identification.Status.UpdateFrequency)

            With _Identification.SpatialDomain
                ' Bounding coordinates are kept as text exactly as found, one ReadText per edge.
                .BoundingCoordinates.WestBounding = ReadText(idXML, "spdom/bounding/westbc", .BoundingCoordinates.WestBounding)
                .BoundingCoordinates.EastBounding = ReadText(idXML, "spdom/bounding/eastbc", .BoundingCoordinates.EastBounding)
                .BoundingCoordinates.NorthBounding = ReadText(idXML, "spdom/bounding/northbc", .BoundingCoordinates.NorthBounding)
                .BoundingCoordinates.SouthBounding = ReadText(idXML, "spdom/bounding/southbc", .BoundingCoordinates.SouthBounding)

                ' Each dsgpoly gives one G-polygon: the points of dsgpolyo are its outer ring and
                ' each dsgpolyx one inner ring.
                For Each polyXML As XmlNode In idXML.SelectNodes("spdom/dsgpoly")
                    Dim currPoly As New IdentificationClasses.GPolygon(_Identification.SpatialDomain, Me)
                    ' The points of the outer ring and of every inner ring are all owned by
                    ' currPoly, the polygon; only the list each point is added to differs.
                    PopulateGRingPoints(polyXML.SelectNodes("dsgpolyo/grngpoin"), currPoly, currPoly.OuterPoints)
                    For Each ringXML As XmlNode In polyXML.SelectNodes("dsgpolyx")
                        Dim currRing As New IdentificationClasses.GPolygonInnerRing(currPoly, Me)
                        PopulateGRingPoints(ringXML.SelectNodes("grngpoin"), currPoly, currRing.InnerPoints)
                        currPoly.InnerRings.Add(currRing)
                    Next
                    .GPolygons.Add(currPoly)
                Next
            End With

            ' Each of the four keyword kinds has the same shape under its own element names: one
            ' set per theme, place, stratum or temporal element, with its thesaurus taken from the
            ' kt child and its keywords from every key child in order.
            PopulateKeywordSets(idXML.SelectNodes("keywords/theme"), "themekt", "themekey", _Identification.Keywords.ThemeKeywords)
            PopulateKeywordSets(idXML.SelectNodes("keywords/place"), "placekt", "placekey", _Identification.Keywords.PlaceKeywords)
            PopulateKeywordSets(idXML.SelectNodes("keywords/stratum"), "stratkt", "stratkey", _Identification.Keywords.StratumKeywords)
            PopulateKeywordSets(idXML.SelectNodes("keywords/temporal"), "tempkt", "tempkey", _Identification.Keywords.TemporalKeywords)

            _Identification.AccessConstraints = ReadText(idXML, "accconst", _Identification.AccessConstraints)
            _Identification.UseConstraints = ReadText(idXML, "useconst", _Identification.UseConstraints)

            ' The contact is read only from the cntinfo inside ptcontac.
            tmpNode = idXML.SelectSingleNode("ptcontac/cntinfo")
            If Not tmpNode Is Nothing Then
                PopulateContact(tmpNode, _Identification.Contact)
            End If

            ' One BrowseGraphic is made per browse element, in document order. SaveIdentification
            ' writes them back by the same index, so item i stays on the i-th browse element.
            For Each browseXML As XmlNode In idXML.SelectNodes("browse")
                Dim currGraphic As New IdentificationClasses.BrowseGraphic(_Identification, Me)
                currGraphic.Filename = ReadText(browseXML, "browsen", currGraphic.Filename)
                currGraphic.FileDescription = ReadText(browseXML, "browsed", currGraphic.FileDescription)
                currGraphic.FileType = ReadText(browseXML, "browset", currGraphic.FileType)
                _Identification.BrowseGraphics.Add(currGraphic)
            Next

            _Identification.DatasetCredit = ReadText(idXML, "datacred", _Identification.DatasetCredit)

            With _Identification.SecurityInfo
                .ClassificationSystem = ReadText(idXML, "secinfo/secsys", .ClassificationSystem)
                .Classification = ReadText(idXML, "secinfo/secclass", .Classification)
                .HandlingDescription = ReadText(idXML, "secinfo/sechandl", .HandlingDescription)
            End With

            _Identification.Environment = ReadText(idXML, "native", _Identification.Environment)

            ' Each citeinfo under a crossref becomes a new Citation constructed with False and is
            ' appended in document order.
            For Each citeXML As XmlNode In idXML.SelectNodes("crossref/citeinfo")
                Dim currCite As New [Shared].Citation(False, Me)
                PopulateCitation(citeXML, currCite)
                _Identification.CrossReferences.Add(currCite)
            Next
        End Sub

        ''' <summary>
        ''' Each grngpoin becomes one point, in document order. A point missing gringlat or gringlon
        ''' keeps the value the new point starts with.
        ''' </summary>
        Private Sub PopulateGRingPoints(ByVal pointList As XmlNodeList, ByRef poly As IdentificationClasses.GPolygon, ByVal points As List(Of IdentificationClasses.GPolygonPoint))
            For Each pointXML As XmlNode In pointList
                Dim currPoint As New IdentificationClasses.GPolygonPoint(poly, Me)
                currPoint.Latitude = ReadText(pointXML, "gringlat", currPoint.Latitude)
                currPoint.Longitude = ReadText(pointXML, "gringlon", currPoint.Longitude)
                points.Add(currPoint)
            Next
        End Sub

        ''' <summary>
        ''' Appends to keywordSets rather than replacing it, and ReadTextList likewise appends each
        ''' keyword to the new set's own list.
        ''' </summary>
        Private Sub PopulateKeywordSets(ByVal setList As XmlNodeList, ByVal thesaurusName As String, ByVal keyName As String, ByVal keywordSets As List(Of IdentificationClasses.KeywordSet))
            For Each setXML As XmlNode In setList
                Dim currSet As New IdentificationClasses.KeywordSet(_Identification.Keywords, Me)
                currSet.Thesarus = ReadText(setXML, thesaurusName, currSet.Thesarus)
                ReadTextList(setXML, keyName, currSet.Keywords)
                keywordSets.Add(currSet)
            Next
        End Sub

        ''' <summary>
        ''' Writes idinfo when the section was loaded. The containers the standard requires
        ''' (descript, timeperd, status, spdom, keywords) are always written.
        ''' </summary>
        Private Sub SaveIdentification(ByRef root As XmlNode)
            ' An unloaded section writes nothing and leaves any idinfo already in the document
            ' untouched.
            If Not _Identification.Loaded Then Exit Sub

            Dim idXML As XmlNode = GetOrCreateNode(root, "idinfo")
            ' The citation wrapper itself is passed on, as crossref items are below;
            ' PopulateIdentification reads the citeinfo inside it.
            SaveCitation(GetOrCreateNode(idXML, "citation"), _Identification.Citation)

            ' These containers are fetched or created even when every value in them is empty, so a
            ' new record gets them with no children.
            Dim tmpNode As XmlNode = GetOrCreateNode(idXML, "descript")
            SaveText(tmpNode, "abstract", _Identification.Abstract)
            SaveText(tmpNode, "purpose", _Identification.Purpose)
            SaveText(tmpNode, "supplinf", _Identification.SupplementalInfo)

            tmpNode = GetOrCreateNode(idXML, "timeperd")
            SaveTimePeriod(tmpNode, _Identification.TimePeriod.TimePeriodInfo)
            SaveText(tmpNode, "current", _Identification.TimePeriod.Currentness)

            tmpNode = GetOrCreateNode(idXML, "status")
            SaveText(tmpNode, "progress", _Identification.Status.Progress)
            SaveText(tmpNode, "update", _Identification.Status.UpdateFrequency)

            tmpNode = GetOrCreateNode(idXML, "spdom")
            With _Identification.SpatialDomain
                ' bounding is created together with spdom even when all four coordinates are
                ' empty.
                Dim boundXML As XmlNode = GetOrCreateNode(tmpNode, "bounding")
                SaveText(boundXML, "westbc", .BoundingCoordinates.WestBounding)
                SaveText(boundXML, "eastbc", .BoundingCoordinates.EastBounding)
                SaveText(boundXML, "northbc", .BoundingCoordinates.NorthBounding)
                SaveText(boundXML, "southbc", .BoundingCoordinates.SouthBounding)

                ' Example: two dsgpoly were read and one polygon is left in the model. The -1 call
                ' removes the second dsgpoly and marks the contents of the first, which then keeps
                ' only the dsgpolyo, dsgpolyx and points reached again below.
                GetOrCreateNodes(tmpNode, "dsgpoly", -1, .GPolygons.Count)
                For i As Integer = 0 To .GPolygons.Count - 1
                    Dim polyXML As XmlNode = GetOrCreateNodes(tmpNode, "dsgpoly", i, .GPolygons.Count)
                    ' GetOrCreateNode takes dsgpolyo off the stale set, and SaveGRingPoints then
                    ' fits its grngpoin children to the outer point count.
                    SaveGRingPoints(GetOrCreateNode(polyXML, "dsgpolyo"), .GPolygons(i).OuterPoints)
                    ' A polygon with no inner rings loses every dsgpolyx it had.
                    GetOrCreateNodes(polyXML, "dsgpolyx", -1, .GPolygons(i).InnerRings.Count)
                    For j As Integer = 0 To .GPolygons(i).InnerRings.Count - 1
                        SaveGRingPoints(GetOrCreateNodes(polyXML, "dsgpolyx", j, .GPolygons(i).InnerRings.Count), .GPolygons(i).InnerRings(j).InnerPoints)
                    Next
                Next
            End With

            ' keywords is always created, even when all four kinds are empty, and each call below
            ' only touches elements of its own kind.
            tmpNode = GetOrCreateNode(idXML, "keywords")
            SaveKeywordSets(tmpNode, "theme", "themekt", "themekey", _Identification.Keywords.ThemeKeywords)
            SaveKeywordSets(tmpNode, "place", "placekt", "placekey", _Identification.Keywords.PlaceKeywords)
            SaveKeywordSets(tmpNode, "stratum", "stratkt", "stratkey", _Identification.Keywords.StratumKeywords)
            SaveKeywordSets(tmpNode, "temporal", "tempkt", "tempkey", _Identification.Keywords.TemporalKeywords)

            SaveText(idXML, "accconst", _Identification.AccessConstraints)
            SaveText(idXML, "useconst", _Identification.UseConstraints)

            ' A contact with neither a person nor an organization writes nothing, and a ptcontac
            ' already in the file stays as read.
            If _Identification.Contact.Person <> "" Or _Identification.Contact.Organization <> "" Then
                SaveContact(GetOrCreateNode(idXML, "ptcontac"), _Identification.Contact)
            End If

            ' browse elements are fitted to the graphics count, so an empty list removes them all.
            GetOrCreateNodes(idXML, "browse", -1, _Identification.BrowseGraphics.Count)
            For i As Integer = 0 To _Identification.BrowseGraphics.Count - 1
                tmpNode = GetOrCreateNodes(idXML, "browse", i, _Identification.BrowseGraphics.Count)
                SaveText(tmpNode, "browsen", _Identification.BrowseGraphics(i).Filename)
                SaveText(tmpNode, "browsed", _Identification.BrowseGraphics(i).FileDescription)
                SaveText(tmpNode, "browset", _Identification.BrowseGraphics(i).FileType)
            Next

            SaveText(idXML, "datacred", _Identification.DatasetCredit)

            With _Identification.SecurityInfo
                ' secinfo is created only when at least one of its three values is set; otherwise
                ' an existing secinfo is left untouched.
                If .ClassificationSystem <> "" Or .Classification <> "" Or .HandlingDescription <> "" Then
                    tmpNode = GetOrCreateNode(idXML, "secinfo")
                    SaveText(tmpNode, "secsys", .ClassificationSystem)
                    SaveText(tmpNode, "secclass", .Classification)
                    SaveText(tmpNode, "sechandl", .HandlingDescription)
                End If
            End With

            SaveText(idXML, "native", _Identification.Environment)

            ' crossref elements follow the same resize-then-fill pattern, each handed to
            ' SaveCitation whole.
            GetOrCreateNodes(idXML, "crossref", -1, _Identification.CrossReferences.Count)
            For i As Integer = 0 To _Identification.CrossReferences.Count - 1
                SaveCitation(GetOrCreateNodes(idXML, "crossref", i, _Identification.CrossReferences.Count), _Identification.CrossReferences(i))
            Next
        End Sub

        ''' <summary>
        ''' Shared by outer and inner rings. Fits the grngpoin children of ringXML to the point
        ''' count, then writes point i into the i-th one, leaving out latitude or longitude when it
        ''' is empty.
        ''' </summary>
        Private Sub SaveGRingPoints(ByVal ringXML As XmlNode, ByVal points As List(Of IdentificationClasses.GPolygonPoint))
            GetOrCreateNodes(ringXML, "grngpoin", -1, points.Count)
            For i As Integer = 0 To points.Count - 1
                Dim pointXML As XmlNode = GetOrCreateNodes(ringXML, "grngpoin", i, points.Count)
                SaveText(pointXML, "gringlat", points(i).Latitude)
                SaveText(pointXML, "gringlon", points(i).Longitude)
            Next
        End Sub

        ''' <summary>
        ''' GetOrCreateNodes counts only children named setName, so the sets of one kind never add,
        ''' remove or mark elements of another kind under the same keywords element.
        ''' </summary>
        Private Sub SaveKeywordSets(ByRef keywordsXML As XmlNode, ByVal setName As String, ByVal thesaurusName As String, ByVal keyName As String, ByVal keywordSets As List(Of IdentificationClasses.KeywordSet))
            GetOrCreateNodes(keywordsXML, setName, -1, keywordSets.Count)
            For i As Integer = 0 To keywordSets.Count - 1
                Dim setXML As XmlNode = GetOrCreateNodes(keywordsXML, setName, i, keywordSets.Count)
                SaveText(setXML, thesaurusName, keywordSets(i).Thesarus)
                SaveTextList(setXML, keyName, keywordSets(i).Keywords)
            Next
        End Sub

#End Region

#Region "*** Data Quality ***"

        ''' <summary>
        ''' Filled by PopulateDataQuality and the lineage and cloud helpers it calls, all of which
        ''' write straight into this object.
        ''' </summary>
        Private _DataQuality As DataQuality

        ''' <summary>
        ''' Reads sources and process steps from lineage. Each list is cleared only when the file
        ''' holds at least one item for it, so a lineage without srcinfo leaves the source list as
        ''' the section started it.
        ''' </summary>
        Private Sub PopulateLineage(ByRef elem As XmlNode)
            Dim linxml As XmlNode = elem.SelectSingleNode("lineage")
            If Not linxml Is Nothing Then
                Dim srcinfoList As XmlNodeList = linxml.SelectNodes("srcinfo")
                If Not srcinfoList Is Nothing And srcinfoList.Count > 0 Then
                    _DataQuality.Lineage.SourceInformationList.Clear()
                    For i As Integer = 0 To srcinfoList.Count - 1

                        ' Each source gets its own object owned by the lineage; fields missing
                        ' from srcinfo keep what the new object starts with.
                        Dim currSourceInfo As New SourceInformation(_DataQuality.Lineage, Me)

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


                        ' The citation comes from srccite/citeinfo, the same shape
                        ' PopulateIdentification reads under citation.
                        Dim currNode As XmlNode = srcinfoList(i).SelectSingleNode("srccite")
                        If Not currNode Is Nothing Then
                            tmpNode = currNode.SelectSingleNode("citeinfo")
                            If Not tmpNode Is Nothing Then
                                PopulateCitation(tmpNode, currSourceInfo.SourceCitation)
                            End If
                        End If

                        ' Under srctime, the currentness and the time period info are each
                        ' optional.
                        currNode = srcinfoList(i).SelectSingleNode("srctime")
                        If Not currNode Is Nothing Then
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


                Dim procstepList As XmlNodeList = linxml.SelectNodes("procstep")
                If Not procstepList Is Nothing And procstepList.Count > 0 Then
                    _DataQuality.Lineage.ProcessStepList.Clear()
                    For i As Integer = 0 To procstepList.Count - 1
                        ' Steps are built the same way as sources: each step gets a fresh object,
                        ' and only the elements present overwrite its starting values.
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

                        tmpNode = procstepList(i).SelectSingleNode("proccont/cntinfo")
                        If Not tmpNode Is Nothing Then
                            PopulateContact(tmpNode, currProcStep.ProcessContact)
                        End If

                        ' srcused and srcprod are read as plain lists of text, one entry per
                        ' element, after clearing whatever the new step starts with.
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
        ''' cloud is read as text; without it, CloudCover keeps its value.
        ''' </summary>
        Private Sub PopulateCloudCover(ByRef elem As XmlNode)
            Dim tmpNode As XmlNode = elem.SelectSingleNode("cloud")
            If Not tmpNode Is Nothing Then
                _DataQuality.CloudCover = tmpNode.InnerText
            End If
        End Sub

        ''' <summary>
        ''' Fills _DataQuality from the first dataqual: the accuracy and consistency reports, then
        ''' lineage and cloud cover.
        ''' </summary>
        Private Sub PopulateDataQuality()
            Dim dqXML As XmlNode = _XML.SelectSingleNode("//dataqual")
            If dqXML Is Nothing Then Exit Sub

            _DataQuality.Loaded = True
            With _DataQuality.AttributeAccuracy
                ' The attraccr report is read, and PopulateAccuracyItems appends one item per
                ' qattracc.
                .AttributeAccuracy = ReadText(dqXML, "attracc/attraccr", .AttributeAccuracy)
                PopulateAccuracyItems(dqXML.SelectNodes("attracc/qattracc"), "attraccv", "attracce", .QuantAttributeAccuracyList)
            End With

            _DataQuality.ConsistencyReport = ReadText(dqXML, "logic", _DataQuality.ConsistencyReport)
            _DataQuality.CompletenessReport = ReadText(dqXML, "complete", _DataQuality.CompletenessReport)

            ' Horizontal and vertical accuracy use the same helper, each with its own element
            ' names.
            With _DataQuality.PositionalAccuracy.HorizontalAccuracy
                .HorizontalAccuracy = ReadText(dqXML, "posacc/horizpa/horizpar", .HorizontalAccuracy)
                PopulateAccuracyItems(dqXML.SelectNodes("posacc/horizpa/qhorizpa"), "horizpav", "horizpae", .QuantHorizontalAccuracyList)
            End With
            With _DataQuality.PositionalAccuracy.VerticalAccuracy
                .VerticalAccuracy = ReadText(dqXML, "posacc/vertacc/vertaccr", .VerticalAccuracy)
                PopulateAccuracyItems(dqXML.SelectNodes("posacc/vertacc/qvertpa"), "vertaccv", "vertacce", .QuantVerticalAccuracyList)
            End With

            PopulateLineage(dqXML)
            PopulateCloudCover(dqXML)
        End Sub

        ''' <summary>
        ''' Appends one AccuracyItem per element of itemList. valueName and explanationName select
        ''' the child elements, which differ between attribute, horizontal and vertical accuracy.
        ''' </summary>
        Private Sub PopulateAccuracyItems(ByVal itemList As XmlNodeList, ByVal valueName As String, ByVal explanationName As String, ByVal items As List(Of [Shared].AccuracyItem))
            For Each itemXML As XmlNode In itemList
                Dim currItem As New [Shared].AccuracyItem(Me)
                currItem.Value = ReadText(itemXML, valueName, currItem.Value)
                currItem.Explanation = ReadText(itemXML, explanationName, currItem.Explanation)
                items.Add(currItem)
            Next
        End Sub

        ''' <summary>
        ''' Writes dataqual when the section was loaded. An accuracy group is written only when it
        ''' has a report or an assessment.
        ''' </summary>
        Private Sub SaveDataQuality(ByRef root As XmlNode)
            If Not _DataQuality.Loaded Then Exit Sub

            Dim dqXML As XmlNode = GetOrCreateNode(root, "dataqual")
            With _DataQuality.AttributeAccuracy
                ' When the report is empty and the list has no items, attracc is neither created
                ' nor removed, so an existing attracc stays as read.
                If .AttributeAccuracy <> "" Or .QuantAttributeAccuracyList.Count > 0 Then
                    Dim accXML As XmlNode = GetOrCreateNode(dqXML, "attracc")
                    SaveText(accXML, "attraccr", .AttributeAccuracy)
                    SaveAccuracyItems(accXML, "qattracc", "attraccv", "attracce", .QuantAttributeAccuracyList)
                End If
            End With

            SaveText(dqXML, "logic", _DataQuality.ConsistencyReport)
            SaveText(dqXML, "complete", _DataQuality.CompletenessReport)

            ' posacc is created by whichever of the two groups is written first. When both are
            ' empty, no posacc is created and an existing one is kept.
            With _DataQuality.PositionalAccuracy
                If .HorizontalAccuracy.HorizontalAccuracy <> "" Or .HorizontalAccuracy.QuantHorizontalAccuracyList.Count > 0 Then
                    Dim accXML As XmlNode = GetOrCreateNode(GetOrCreateNode(dqXML, "posacc"), "horizpa")
                    SaveText(accXML, "horizpar", .HorizontalAccuracy.HorizontalAccuracy)
                    SaveAccuracyItems(accXML, "qhorizpa", "horizpav", "horizpae", .HorizontalAccuracy.QuantHorizontalAccuracyList)
                End If
                If .VerticalAccuracy.VerticalAccuracy <> "" Or .VerticalAccuracy.QuantVerticalAccuracyList.Count > 0 Then
                    Dim accXML As XmlNode = GetOrCreateNode(GetOrCreateNode(dqXML, "posacc"), "vertacc")
                    SaveText(accXML, "vertaccr", .VerticalAccuracy.VerticalAccuracy)
                    SaveAccuracyItems(accXML, "qvertpa", "vertaccv", "vertacce", .VerticalAccuracy.QuantVerticalAccuracyList)
                End If
            End With

            ' Lineage is written after the accuracy and report elements, and cloud after lineage,
            ' so a new dataqual gets its children in this order.
            SaveLineage(dqXML)
            SaveText(dqXML, "cloud", _DataQuality.CloudCover)
        End Sub

        ''' <summary>
        ''' Uses the same resize-then-fill pattern as the other lists: the -1 call fits and marks,
        ''' and each index call reaches one item before its value and explanation are written.
        ''' </summary>
        Private Sub SaveAccuracyItems(ByRef accXML As XmlNode, ByVal itemName As String, ByVal valueName As String, ByVal explanationName As String, ByVal items As List(Of [Shared].AccuracyItem))
            GetOrCreateNodes(accXML, itemName, -1, items.Count)
            For i As Integer = 0 To items.Count - 1
                Dim itemXML As XmlNode = GetOrCreateNodes(accXML, itemName, i, items.Count)
                SaveText(itemXML, valueName, items(i).Value)
                SaveText(itemXML, explanationName, items(i).Explanation)
            Next
        End Sub

        ''' <summary>
        ''' Writes one srcinfo per source and one procstep per process step, in the element order
        ''' PopulateLineage reads.
        ''' </summary>
        Private Sub SaveLineage(ByRef dqXML As XmlNode)
            ' lineage is always created, even with no sources or steps.
            Dim linXML As XmlNode = GetOrCreateNode(dqXML, "lineage")
            Dim sources As List(Of SourceInformation) = _DataQuality.Lineage.SourceInformationList
            ' Example: three srcinfo were read and two sources are left. The third element is
            ' removed, and the first two keep only what is written again below.
            GetOrCreateNodes(linXML, "srcinfo", -1, sources.Count)
            For i As Integer = 0 To sources.Count - 1
                Dim srcXML As XmlNode = GetOrCreateNodes(linXML, "srcinfo", i, sources.Count)
                ' srccite and srctime are created for every source even when their content is
                ' empty.
                SaveCitation(GetOrCreateNode(srcXML, "srccite"), sources(i).SourceCitation)
                SaveText(srcXML, "srcscale", sources(i).ScaleDenominator)
                SaveText(srcXML, "typesrc", sources(i).TypeOfSourceMedia)
                Dim timeXML As XmlNode = GetOrCreateNode(srcXML, "srctime")
                SaveTimePeriod(timeXML, sources(i).SourceTimePeriod.TimePeriodInfo)
                SaveText(timeXML, "srccurr", sources(i).SourceTimePeriod.Currentness)
                SaveText(srcXML, "srccitea", sources(i).CitationAbbreviation)
                SaveText(srcXML, "srccontr", sources(i).Contribution)
            Next

            Dim steps As List(Of ProcessStep) = _DataQuality.Lineage.ProcessStepList
            GetOrCreateNodes(linXML, "procstep", -1, steps.Count)
            For i As Integer = 0 To steps.Count - 1
                Dim stepXML As XmlNode = GetOrCreateNodes(linXML, "procstep", i, steps.Count)
                SaveText(stepXML, "procdesc", steps(i).ProcessDecription)
                ' For a new step this call order sets the element order. In an existing step,
                ' reused elements keep their places and new ones are appended.
                SaveTextList(stepXML, "srcused", steps(i).UsedCitationAbbreviations)
                SaveText(stepXML, "procdate", steps(i).ProcessDate)
                SaveText(stepXML, "proctime", steps(i).ProcessTime)
                SaveTextList(stepXML, "srcprod", steps(i).ProducedCitationAbbreviations)
                ' Unlike ptcontac under idinfo, a proccont here sits inside a list item and was
                ' marked stale. A step whose contact no longer has a person or an organization
                ' therefore loses its proccont in Save.
                If steps(i).ProcessContact.Person <> "" Or steps(i).ProcessContact.Organization <> "" Then
                    SaveContact(GetOrCreateNode(stepXML, "proccont"), steps(i).ProcessContact)
                End If
            Next
        End Sub

#End Region

#Region "*** Spatial Data Organization ***"

        Private _SpatialDataOrganization As DataOrganization

        ''' <summary>
        ''' Loaded is set only when spdoinfo exists, and the indirect and direct references are then
        ''' read from it independently.
        ''' </summary>
        Private Sub PopulateSpatialDataOrganization()
            Dim tmpnode As XmlNode = _XML.SelectSingleNode("//spdoinfo")

            If Not tmpnode Is Nothing Then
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
        ''' ReferenceMethod comes only from the text of direct. Both the raster and point-vector
        ''' groups are read when both are present, whatever that method says.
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

            ' sdtsterm takes precedence: vpfterm is read only when ptvctinf has no sdtsterm, and
            ' UsingSDTS records which kind was found.
            tmpGroupXML = node.SelectSingleNode("ptvctinf")
            If Not tmpGroupXML Is Nothing Then
                Dim termList As XmlNodeList = tmpGroupXML.SelectNodes("sdtsterm")
                If Not termList Is Nothing And termList.Count > 0 Then
                    _SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS = True
                    ' The terms replace the list's starting contents, and each term is tagged with
                    ' its kind when it is constructed.
                    _SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList.Clear()
                    For i As Integer = 0 To termList.Count - 1
                        Dim currTerm As New PointVectorTermsDescription(_SpatialDataOrganization.DirectSpatialReference, PointVectorTermType.SDTS, Me)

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
                    ' The VPF terms sit one level deeper, as vpfinfo elements inside vpfterm, next
                    ' to vpflevel.
                    Dim currNode As XmlNode = tmpGroupXML.SelectSingleNode("vpfterm")
                    If Not currNode Is Nothing Then
                        _SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS = False

                        orgDirXML = currNode.SelectSingleNode("vpflevel")
                        If Not orgDirXML Is Nothing Then
                            _SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.VPFTopologyLayer = orgDirXML.InnerText
                        End If

                        termList = currNode.SelectNodes("vpfinfo")
                        If Not termList Is Nothing And termList.Count > 0 Then
                            _SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList.Clear()
                            For i As Integer = 0 To termList.Count - 1
                                Dim currTerm As New PointVectorTermsDescription(_SpatialDataOrganization.DirectSpatialReference, PointVectorTermType.VPF, Me)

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

        ''' <summary>
        ''' Writes spdoinfo when the section was loaded. The method picks the group written: raster
        ''' information for Raster, SDTS or VPF terms for Point and Vector.
        ''' </summary>
        Private Sub SaveSpatialDataOrganization(ByRef root As XmlNode)
            If Not _SpatialDataOrganization.Loaded Then Exit Sub

            Dim sdoXML As XmlNode = GetOrCreateNode(root, "spdoinfo")
            ' indspref is written only when non-empty and otherwise stays as read.
            SaveText(sdoXML, "indspref", _SpatialDataOrganization.IndirectSpatialReference)

            With _SpatialDataOrganization.DirectSpatialReference
                ' ReferenceMethod is compared with the exact strings Point, Vector and Raster. Any
                ' other value, empty included, writes neither group and leaves both as read.
                SaveText(sdoXML, "direct", .ReferenceMethod)
                ' A reference whose kind changed keeps no element of its old kind.
                If .ReferenceMethod = "Point" Or .ReferenceMethod = "Vector" Then
                    ' A count of 0 with index -1 removes every rastinfo child of spdoinfo and
                    ' marks nothing, since none remain.
                    GetOrCreateNodes(sdoXML, "rastinfo", -1, 0)
                    Dim ptvctXML As XmlNode = GetOrCreateNode(sdoXML, "ptvctinf")
                    Dim terms As List(Of PointVectorTermsDescription) = .PointVectorObjectInformation.TermsList
                    Dim termXML As XmlNode
                    ' UsingSDTS picks the term element, and every element of the other kind is
                    ' removed before the terms are written.
                    If .PointVectorObjectInformation.UsingSDTS Then
                        GetOrCreateNodes(ptvctXML, "vpfterm", -1, 0)
                        GetOrCreateNodes(ptvctXML, "sdtsterm", -1, terms.Count)
                        For i As Integer = 0 To terms.Count - 1
                            termXML = GetOrCreateNodes(ptvctXML, "sdtsterm", i, terms.Count)
                            SaveText(termXML, "sdtstype", terms(i).TermType)
                            SaveText(termXML, "ptvctcnt", terms(i).TermCount)
                        Next
                    Else
                        GetOrCreateNodes(ptvctXML, "sdtsterm", -1, 0)
                        Dim vpfXML As XmlNode = GetOrCreateNode(ptvctXML, "vpfterm")
                        ' "0" is the unset value the model starts with, not a topology level.
                        If .PointVectorObjectInformation.VPFTopologyLayer <> "0" Then
                            SaveText(vpfXML, "vpflevel", .PointVectorObjectInformation.VPFTopologyLayer)
                        End If
                        ' vpfinfo is fitted inside vpfterm, whereas sdtsterm sits directly under
                        ' ptvctinf.
                        GetOrCreateNodes(vpfXML, "vpfinfo", -1, terms.Count)
                        For i As Integer = 0 To terms.Count - 1
                            termXML = GetOrCreateNodes(vpfXML, "vpfinfo", i, terms.Count)
                            SaveText(termXML, "vpftype", terms(i).TermType)
                            SaveText(termXML, "ptvctcnt", terms(i).TermCount)
                        Next
                    End If
                ElseIf .ReferenceMethod = "Raster" Then
                    GetOrCreateNodes(sdoXML, "ptvctinf", -1, 0)
                    ' rasttype is always attempted, while each count is skipped when it still
                    ' holds its starting value.
                    Dim rastXML As XmlNode = GetOrCreateNode(sdoXML, "rastinfo")
                    SaveText(rastXML, "rasttype", .RasterObjectInformation.RasterObjectType)
                    ' The counts start as "0", which stands for unset and is left out.
                    If .RasterObjectInformation.RowCount <> "0" Then SaveText(rastXML, "rowcount", .RasterObjectInformation.RowCount)
                    If .RasterObjectInformation.ColumnCount <> "0" Then SaveText(rastXML, "colcount", .RasterObjectInformation.ColumnCount)
                    If .RasterObjectInformation.VerticalCount <> "0" Then SaveText(rastXML, "vrtcount", .RasterObjectInformation.VerticalCount)
                End If
            End With
        End Sub

#End Region

#Region "*** Spatial Reference ***"

        Private _SpatialReference As SpatialReference

        ''' <summary>
        ''' Loaded is set only when spref exists; the horizontal and vertical systems are then read
        ''' from it independently.
        ''' </summary>
        Private Sub PopulateSpatialReference()
            Dim sprefXML As XmlNode = _XML.SelectSingleNode("//spref")

            If Not sprefXML Is Nothing Then
                _SpatialReference.Loaded = True

                PopulateHorizontalCoordinateSystem(sprefXML)

                PopulateVerticalCoordinateSystem(sprefXML)
            End If
        End Sub

        ''' <summary>
        ''' altsys and depthsys are read independently. Each resolutions list is cleared and
        ''' refilled only when at least one resolution element exists.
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
                        _SpatialReference.VerticalCoordSystem.DepthSystem.Resolutions.Clear()
                        For i As Integer = 0 To depthresList.Count - 1
                            _SpatialReference.VerticalCoordSystem.DepthSystem.Resolutions.Add(depthresList(i).InnerText)
                        Next
                    End If
                End If

            End If
        End Sub

        ''' <summary>
        ''' The geodetic model is read whatever the system type. Only one system kind is taken,
        ''' checked in the order local, geograph, planar, so a horizsys holding both local and
        ''' geograph sets SystemType to Local and ignores geograph.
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
                        Dim otherXMLList As XmlNodeList = horizXML.SelectNodes("planar")
                        ' Each planar element becomes one PlanarSystem, in document order, and
                        ' SystemType becomes Planar only when at least one exists.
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
        ''' planci is read first, then exactly one planar kind: localp, else gridsys, else mapproj.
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
                    planInfoEl = coordXML.SelectSingleNode("absres")
                    If Not planInfoEl Is Nothing Then
                        ' EncodingType is set only when a resolution element exists. If both
                        ' coordrep and distbrep carry one, the later distbrep check sets the type,
                        ' though the values of both are stored.
                        currPlanar.PlanarCoordinateInfo.EncodingType = PlanarInfoEncodingType.CoordinateRepresentation
                        currPlanar.PlanarCoordinateInfo.CoordinateRepresentation.AbscissaResolution = planInfoEl.InnerText
                    End If

                    planInfoEl = coordXML.SelectSingleNode("ordres")
                    If Not planInfoEl Is Nothing Then
                        currPlanar.PlanarCoordinateInfo.CoordinateRepresentation.OrdinateResolution = planInfoEl.InnerText
                    End If
                End If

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
        ''' othergrd, utm and ups each clear SystemDefinitionValues and set GridSystemType, so of
        ''' these the one read last wins. PopulateGridStatePlane and PopulateGridARC run after them.
        ''' </summary>
        Private Sub PopulateGridCoordSystem(ByRef gridXML As XmlNode, ByRef gridCoord As GridCoordinateSystem)
            Dim gridCoordInfoEl As XmlNode = gridXML.SelectSingleNode("gridsysn")
            If Not gridCoordInfoEl Is Nothing Then
                gridCoord.SystemName = gridCoordInfoEl.InnerText
            End If

            gridCoordInfoEl = gridXML.SelectSingleNode("othergrd")
            If Not gridCoordInfoEl Is Nothing Then
                gridCoord.SystemDefinitionValues.Clear()
                ' othergrd contributes a single value.
                gridCoord.SystemDefinitionValues.Add(gridCoordInfoEl.InnerText)
                gridCoord.GridSystemType = GridCoordSystemType.OtherGridSystem
            End If
            PopulateGridUTM(gridXML, gridCoord)
            PopulateGridUPS(gridXML, gridCoord)
            PopulateGridStatePlane(gridXML, gridCoord)
            PopulateGridARC(gridXML, gridCoord)
        End Sub

        ''' <summary>
        ''' Values go into SystemDefinitionValues by position: utmzone, then sfctrmer, longcm,
        ''' latprjo, feast and fnorth from transmer. A missing element is skipped rather than left
        ''' as a blank, so later values shift; with utmzone absent, sfctrmer lands at index 0.
        ''' </summary>
        Private Sub PopulateGridUTM(ByRef gridXML As XmlNode, ByRef gridCoord As GridCoordinateSystem)
            Dim gridCoordInfoEl As XmlNode
            Dim gridSysXML As XmlNode = gridXML.SelectSingleNode("utm")
            If Not gridSysXML Is Nothing Then
                gridCoord.GridSystemType = GridCoordSystemType.UniversalTransverseMercator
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

        ''' <summary>
        ''' Uses the same positional list: upszone, svlong, then stdparll or sfprjorg, then feast
        ''' and fnorth. If both middle elements exist, both values are added and sfprjorg, read
        ''' last, sets GridCoordUPSType.
        ''' </summary>
        Private Sub PopulateGridUPS(ByRef gridXML As XmlNode, ByRef gridCoord As GridCoordinateSystem)
            Dim gridCoordInfoEl As XmlNode
            Dim gridSysXML As XmlNode = gridXML.SelectSingleNode("ups")
            If Not gridSysXML Is Nothing Then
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

        ''' <summary>
        ''' Writes spref when the section was loaded: the horizontal system of the type set, its
        ''' geodetic model, and the altitude and depth systems that hold values.
        ''' </summary>
        Private Sub SaveSpatialReference(ByRef root As XmlNode)
            If Not _SpatialReference.Loaded Then Exit Sub

            Dim sprefXML As XmlNode = GetOrCreateNode(root, "spref")
            With _SpatialReference.HorizontalCoordSystem
                ' horizsys is touched only when a system type is set or the geodetic model has a
                ' datum or ellipsoid name; otherwise an existing horizsys stays as read.
                If .SystemType <> HorizontalSystemType.Unknown Or .GeodeticModel.HorizontalDatumName <> "" Or .GeodeticModel.EllipsoidName <> "" Then
                    Dim horizXML As XmlNode = GetOrCreateNode(sprefXML, "horizsys")
                    Dim tmpXML As XmlNode
                    ' A system whose kind changed keeps no element of its old kind.
                    If .SystemType <> HorizontalSystemType.Geographic Then GetOrCreateNodes(horizXML, "geograph", -1, 0)
                    If .SystemType <> HorizontalSystemType.Planar Then GetOrCreateNodes(horizXML, "planar", -1, 0)
                    If .SystemType <> HorizontalSystemType.Local Then GetOrCreateNodes(horizXML, "local", -1, 0)
                    ' With SystemType Unknown and only a datum or ellipsoid name, all three kinds
                    ' were removed above, nothing is written here, and only geodetic follows.
                    Select Case .SystemType
                        Case HorizontalSystemType.Geographic
                            tmpXML = GetOrCreateNode(horizXML, "geograph")
                            SaveText(tmpXML, "latres", .GeographicSystem.LatitudeResolution)
                            SaveText(tmpXML, "longres", .GeographicSystem.LongitudeResolution)
                            SaveText(tmpXML, "geogunit", .GeographicSystem.CoordinateUnits)
                        Case HorizontalSystemType.Planar
                            ' The planar elements are resized and filled like the other lists, one
                            ' per PlanarSystem in list order.
                            GetOrCreateNodes(horizXML, "planar", -1, .PlanarSystem.Count)
                            For i As Integer = 0 To .PlanarSystem.Count - 1
                                SavePlanarSystem(GetOrCreateNodes(horizXML, "planar", i, .PlanarSystem.Count), .PlanarSystem(i))
                            Next
                        Case HorizontalSystemType.Local
                            tmpXML = GetOrCreateNode(horizXML, "local")
                            SaveText(tmpXML, "localdes", .LocalSystem.Description)
                            SaveText(tmpXML, "localgeo", .LocalSystem.GeoreferenceInfo)
                    End Select

                    ' geodetic is written only when a datum or ellipsoid name is set; otherwise an
                    ' existing geodetic stays as read.
                    If .GeodeticModel.HorizontalDatumName <> "" Or .GeodeticModel.EllipsoidName <> "" Then
                        tmpXML = GetOrCreateNode(horizXML, "geodetic")
                        SaveText(tmpXML, "horizdn", .GeodeticModel.HorizontalDatumName)
                        SaveText(tmpXML, "ellips", .GeodeticModel.EllipsoidName)
                        ' Both start as "0", which stands for unset and is left out.
                        If .GeodeticModel.SemiMajorAxis <> "0" Then SaveText(tmpXML, "semiaxis", .GeodeticModel.SemiMajorAxis)
                        If .GeodeticModel.DenominatorFlatteningRatio <> "0" Then SaveText(tmpXML, "denflat", .GeodeticModel.DenominatorFlatteningRatio)
                    End If
                End If
            End With

            With _SpatialReference.VerticalCoordSystem
                Dim vertXML As XmlNode
                ' vertdef is created by whichever of altsys and depthsys is written. Units or an
                ' encoding on their own do not cause either system to be written.
                If .AltitudeSystem.DatumName <> "" Or .AltitudeSystem.Resolutions.Count > 0 Then
                    vertXML = GetOrCreateNode(GetOrCreateNode(sprefXML, "vertdef"), "altsys")
                    SaveText(vertXML, "altdatum", .AltitudeSystem.DatumName)
                    ' altres entries are written between altdatum and altunits, which gives a new
                    ' altsys that child order; depthsys follows the same layout.
                    SaveTextList(vertXML, "altres", .AltitudeSystem.Resolutions)
                    SaveText(vertXML, "altunits", .AltitudeSystem.DistanceUnits)
                    SaveText(vertXML, "altenc", .AltitudeSystem.EncodingMethod)
                End If
                If .DepthSystem.DatumName <> "" Or .DepthSystem.Resolutions.Count > 0 Then
                    vertXML = GetOrCreateNode(GetOrCreateNode(sprefXML, "vertdef"), "depthsys")
                    SaveText(vertXML, "depthdn", .DepthSystem.DatumName)
                    SaveTextList(vertXML, "depthres", .DepthSystem.Resolutions)
                    SaveText(vertXML, "depthdu", .DepthSystem.DistanceUnits)
                    SaveText(vertXML, "depthem", .DepthSystem.EncodingMethod)
                End If
            End With
        End Sub

        ''' <summary>
        ''' Writes one planar element: the system of the planar type set, then the coordinate
        ''' information that PopulatePlanarSystem reads from planci.
        ''' </summary>
        Private Sub SavePlanarSystem(ByVal planarXML As XmlNode, ByVal currPlanar As PlanarSystem)
            ' No element of another planar kind is removed explicitly here. The planar element is
            ' a list item, so an old mapproj, gridsys or localp, or an old coordrep or distbrep
            ' under planci, was marked stale and disappears in Save unless it is reached again. A
            ' system or encoding type matching no case writes none of those elements.
            Dim tmpXML As XmlNode
            Select Case currPlanar.SystemType
                Case PlanarSystemType.MapProjection
                    SaveMapProjSystem(GetOrCreateNode(planarXML, "mapproj"), currPlanar.MapProjection)
                Case PlanarSystemType.GridCoordinateSystem
                    SaveGridCoordSystem(GetOrCreateNode(planarXML, "gridsys"), currPlanar.GridCoordSystem)
                Case PlanarSystemType.LocalPlanarSystem
                    tmpXML = GetOrCreateNode(planarXML, "localp")
                    SaveText(tmpXML, "localpd", currPlanar.LocalPlanarSystem.Description)
                    SaveText(tmpXML, "localpgi", currPlanar.LocalPlanarSystem.GeoreferenceInfo)
            End Select

            ' planci is always created; its representation element is chosen by EncodingType, and
            ' plandu is written after it.
            Dim planciXML As XmlNode = GetOrCreateNode(planarXML, "planci")
            With currPlanar.PlanarCoordinateInfo
                SaveText(planciXML, "plance", .EncodingMethod)
                If .EncodingType = PlanarInfoEncodingType.CoordinateRepresentation Then
                    tmpXML = GetOrCreateNode(planciXML, "coordrep")
                    SaveText(tmpXML, "absres", .CoordinateRepresentation.AbscissaResolution)
                    SaveText(tmpXML, "ordres", .CoordinateRepresentation.OrdinateResolution)
                ElseIf .EncodingType = PlanarInfoEncodingType.DistanceAndBearingRepresentation Then
                    tmpXML = GetOrCreateNode(planciXML, "distbrep")
                    SaveText(tmpXML, "distres", .DistanceBearingRepresentation.DistanceResolution)
                    SaveText(tmpXML, "bearres", .DistanceBearingRepresentation.BearingResolution)
                    SaveText(tmpXML, "bearunit", .DistanceBearingRepresentation.BearingUnits)
                    SaveText(tmpXML, "bearrefd", .DistanceBearingRepresentation.BearingReferenceDirection)
                    SaveText(tmpXML, "bearrefm", .DistanceBearingRepresentation.BearingReferenceMeridian)
                End If
                SaveText(planciXML, "plandu", .DistanceUnits)
            End With
        End Sub

#End Region
        
    End Class

End Namespace
