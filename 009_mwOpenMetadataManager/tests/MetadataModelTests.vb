Imports mwOpenMetadataManager.FGDCMetadata.SpatialReferenceClasses
Imports TimePeriodTypes = mwOpenMetadataManager.FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes

''' <summary>
''' Loads roads.shp.xml (every section filled), changes the model as the editor would, saves it and
''' loads the save.
''' </summary>
Public Class MetadataModelTests
    Implements IDisposable

    ''' <summary>
    ''' The shipped sample is only ever read. Every save goes to a file inside mDir.
    ''' </summary>
    Private ReadOnly mSample As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "roads.shp.xml")
    ''' <summary>
    ''' Each test gets a random folder, since xUnit makes a new instance for each test, so saves
    ''' from different tests never share a file.
    ''' </summary>
    Private ReadOnly mDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(mDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(mDir, True)
    End Sub

    ''' <summary>
    ''' It loads the sample, requires no load errors, applies the test's edit to that model and
    ''' saves to saved.xml. It then loads the save into a fresh MetadataMain, again requiring no
    ''' errors. Callers get only the reloaded model, so their assertions see what survived the XML,
    ''' not the objects the edit built. The fixed file name lets tests reopen saved.xml afterwards.
    ''' </summary>
    Private Function RoundTrip(ByVal edit As Action(Of MetadataMain)) As MetadataMain
        Dim original As New MetadataMain
        original.Load(mSample)
        Assert.Equal(0, original.Errors.Count)
        edit(original)
        original.Save(Path.Combine(mDir, "saved.xml"))

        Dim saved As New MetadataMain
        saved.Load(Path.Combine(mDir, "saved.xml"))
        Assert.Equal(0, saved.Errors.Count)
        Return saved
    End Function

    ''' <summary>
    ''' XmlDocument.Load drops whitespace-only text by default, and the root's OuterXml leaves out
    ''' the declaration and anything before the root. Two files therefore compare equal when their
    ''' elements, attributes and text agree, whatever their indentation.
    ''' </summary>
    Private Shared Function Canonical(ByVal filename As String) As String
        Dim doc As New XmlDocument
        doc.Load(filename)
        Return doc.DocumentElement.OuterXml
    End Function

    <Fact>
    Public Sub SavingTheLoadedFileKeepsEveryElement()
        ' With no edit at all, the saved root must equal the sample's root exactly, so loading and
        ' saving must not drop, add or reorder any element the sample holds.
        Dim m As New MetadataMain
        m.Load(mSample)
        m.Save(Path.Combine(mDir, "saved.xml"))

        Assert.Equal(Canonical(mSample), Canonical(Path.Combine(mDir, "saved.xml")))
    End Sub

    <Fact>
    Public Sub DecimalsKeepTheirValueUnderADecimalCommaCulture()
        ' The thread's culture is kept so that Finally can restore it. Tests that run later on
        ' this thread would otherwise parse and format under French rules.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' fr-FR uses a comma as the decimal separator, so a bound such as -89.75 formatted under
        ' this culture would read -89,75. The test expects no errors and a save identical to the
        ' sample, so every decimal must pass through load and save unchanged.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        Try
            Dim m As New MetadataMain
            m.Load(mSample)
            m.Save(Path.Combine(mDir, "saved.xml"))

            Assert.Equal(0, m.Errors.Count)
            Assert.Equal(Canonical(mSample), Canonical(Path.Combine(mDir, "saved.xml")))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub IdentificationRoundTrips()
        Dim m As MetadataMain = RoundTrip(
            Sub(md)
                With md.Identification
                    .Abstract = "Edited abstract"
                    ' This removes the sample's first theme set, leaving one.
                    .Keywords.ThemeKeywords.RemoveAt(0)
                    ' Each new object gets its parent and the model in its constructor and is then
                    ' added to the parent's list by hand. The save is expected to write what is in
                    ' those lists.
                    Dim place As New IdentificationClasses.KeywordSet(.Keywords, md)
                    place.Thesarus = "Local names"
                    place.Keywords.Add("Capitol")
                    place.Keywords.Add("Lake Springfield")
                    .Keywords.PlaceKeywords.Add(place)

                    ' The polygon has one outer point, and the same point object is also put in
                    ' its inner ring. The reload checks that point under the inner ring.
                    Dim poly As New IdentificationClasses.GPolygon(.SpatialDomain, md)
                    Dim pt As New IdentificationClasses.GPolygonPoint(poly, md)
                    pt.Latitude = "39.4"
                    pt.Longitude = "-90"
                    poly.OuterPoints.Add(pt)
                    Dim ring As New IdentificationClasses.GPolygonInnerRing(poly, md)
                    ring.InnerPoints.Add(pt)
                    poly.InnerRings.Add(ring)
                    .SpatialDomain.GPolygons.Add(poly)

                    Dim graphic As New IdentificationClasses.BrowseGraphic(md.Identification, md)
                    graphic.Filename = "roads.gif"
                    graphic.FileType = "GIF"
                    .BrowseGraphics.Add(graphic)

                    ' The new citation already has a LargerWorkCitation to fill, since nothing
                    ' here creates one.
                    Dim cite As New [Shared].Citation(False, md)
                    cite.Title = "County Bridges"
                    cite.LargerWorkCitation.Title = "County Atlas"
                    .CrossReferences.Add(cite)
                End With
            End Sub)

        ' Most of these checks are on parts of the sample the edit did not touch, to show they
        ' come back unchanged next to the edited parts.
        With m.Identification
            Assert.Equal({"County Survey Office", "Jane Mapper"}, .Citation.Originators)
            Assert.Equal("County Roads", .Citation.Title)
            Assert.Equal("7", .Citation.SeriesInformation.IssueIdentification)
            Assert.Equal("Springfield", .Citation.PublicationInformation.PublicationPlace)
            Assert.Equal(2, .Citation.OnlineLinkages.Count)
            Assert.Equal("State Transportation Atlas", .Citation.LargerWorkCitation.Title)
            Assert.Equal("Edited abstract", .Abstract)
            Assert.Equal("Private driveways are not included.", .SupplementalInfo)

            Assert.Equal(TimePeriodTypes.RangeDateTime, .TimePeriod.TimePeriodInfo.TimePeriodType)
            Assert.Equal("0800", .TimePeriod.TimePeriodInfo.TimePeriods(0).TimeOfDay)
            Assert.Equal("20071231", .TimePeriod.TimePeriodInfo.TimePeriods(1).CalendarDate)
            Assert.Equal("ground condition", .TimePeriod.Currentness)
            Assert.Equal("Annually", .Status.UpdateFrequency)

            Assert.Equal("-89.75", .SpatialDomain.BoundingCoordinates.EastBounding)
            ' There are two polygons from the sample plus the new one. The second sample polygon
            ' has no inner rings, and that empty ring list must stay empty after the save.
            Assert.Equal(3, .SpatialDomain.GPolygons.Count)
            Assert.Equal(4, .SpatialDomain.GPolygons(0).OuterPoints.Count)
            Assert.Equal("-90.1", .SpatialDomain.GPolygons(0).InnerRings(0).InnerPoints(1).Longitude)
            Assert.Equal(0, .SpatialDomain.GPolygons(1).InnerRings.Count)
            Assert.Equal("39.4", .SpatialDomain.GPolygons(2).InnerRings(0).InnerPoints(0).Latitude)

            ' One theme set is left after the removal, and it holds the words of the sample's
            ' second set.
            Assert.Equal(1, .Keywords.ThemeKeywords.Count)
            Assert.Equal({"roads", "centerlines", "highways"}, .Keywords.ThemeKeywords(0).Keywords)
            ' This is the sample's place set plus the one added, kept in that order.
            Assert.Equal(2, .Keywords.PlaceKeywords.Count)
            Assert.Equal({"Capitol", "Lake Springfield"}, .Keywords.PlaceKeywords(1).Keywords)
            Assert.Equal("surface", .Keywords.StratumKeywords(0).Keywords(0))
            Assert.Equal("None", .Keywords.TemporalKeywords(0).Thesarus)

            Assert.Equal("Not for navigation.", .UseConstraints)
            Assert.Equal([Shared].ContactClasses.ContactType.OrgPrimary, .Contact.ContactType)
            Assert.Equal("Jane Mapper", .Contact.Person)
            Assert.Equal({"200 Main Street", "Room 12"}, .Contact.Addresses(0).Addresses)
            Assert.Equal({"555-0100", "555-0101"}, .Contact.VoiceTelephoneNumbers)
            Assert.Equal("Call first.", .Contact.ContactInstructions)

            ' There are two browse graphics from the sample with the new one last, and one cross
            ' reference from the sample with the new one second. The new reference's larger work
            ' title was set in the edit.
            Assert.Equal(3, .BrowseGraphics.Count)
            Assert.Equal("Detail of the county seat", .BrowseGraphics(1).FileDescription)
            Assert.Equal("GIF", .BrowseGraphics(2).FileType)
            Assert.Equal("Digitized by the county GIS team.", .DatasetCredit)
            Assert.Equal("Unclassified", .SecurityInfo.Classification)
            Assert.Equal("Shapefile on Linux", .Environment)
            Assert.Equal(2, .CrossReferences.Count)
            Assert.Equal("County Parcels", .CrossReferences(0).Title)
            Assert.Equal("County Atlas", .CrossReferences(1).LargerWorkCitation.Title)
        End With
    End Sub

    <Fact>
    Public Sub DataQualityRoundTrips()
        Dim m As MetadataMain = RoundTrip(
            Sub(md)
                With md.DataQuality
                    .CloudCover = "Unknown"
                    ' The new item goes after the sample's two vertical accuracy values, giving 1,
                    ' 3 and 0.5 on reload.
                    Dim item As New [Shared].AccuracyItem(md)
                    item.Value = "0.5"
                    .PositionalAccuracy.VerticalAccuracy.QuantVerticalAccuracyList.Add(item)

                    ' This adds a third source whose time period is switched to a single date
                    ' before its one period is added.
                    Dim source As New DataQualityClasses.SourceInformation(.Lineage, md)
                    source.SourceCitation.Title = "Aerial Photographs"
                    source.CitationAbbreviation = "PHOTO"
                    source.SourceTimePeriod.TimePeriodInfo.TimePeriodType = TimePeriodTypes.SingleDateTime
                    source.SourceTimePeriod.TimePeriodInfo.AddTimePeriod("2006", "")
                    .Lineage.SourceInformationList.Add(source)

                    ' The new step names PHOTO, the abbreviation given to the new source above.
                    Dim procStep As New DataQualityClasses.ProcessStep(.Lineage, md)
                    procStep.ProcessDecription = "Checked against the photographs."
                    procStep.UsedCitationAbbreviations.Add("PHOTO")
                    procStep.ProcessContact.ContactType = [Shared].ContactClasses.ContactType.PersonPrimary
                    procStep.ProcessContact.Person = "Sam Checker"
                    .Lineage.ProcessStepList.Add(procStep)
                End With
            End Sub)

        With m.DataQuality
            Assert.Equal("Road names checked against the street index.", .AttributeAccuracy.AttributeAccuracy)
            Assert.Equal("95", .AttributeAccuracy.QuantAttributeAccuracyList(1).Value)
            Assert.Equal("All lines are connected at intersections.", .ConsistencyReport)
            Assert.Equal("All public roads as of 2007.", .CompletenessReport)
            Assert.Equal("Compared with survey control points.", .PositionalAccuracy.HorizontalAccuracy.HorizontalAccuracy)
            Assert.Equal("Largest error in meters.", .PositionalAccuracy.HorizontalAccuracy.QuantHorizontalAccuracyList(1).Explanation)
            Assert.Equal("Elevations from the county DEM.", .PositionalAccuracy.VerticalAccuracy.VerticalAccuracy)
            Assert.Equal({"1", "3", "0.5"}, .PositionalAccuracy.VerticalAccuracy.QuantVerticalAccuracyList.Select(Function(a) a.Value))
            Assert.Equal("Unknown", .CloudCover)

            ' Sources 0 and 1 come from the sample, and source 1 holds multiple dates whose second
            ' has a time of day. Source 2 is the one added in the edit.
            Dim sources = .Lineage.SourceInformationList
            Assert.Equal(3, sources.Count)
            Assert.Equal("Springfield East Quadrangle", sources(0).SourceCitation.Title)
            Assert.Equal("24000", sources(0).ScaleDenominator)
            Assert.Equal("publication date", sources(0).SourceTimePeriod.Currentness)
            Assert.Equal(TimePeriodTypes.MultipleDateTimes, sources(1).SourceTimePeriod.TimePeriodInfo.TimePeriodType)
            Assert.Equal("1200", sources(1).SourceTimePeriod.TimePeriodInfo.TimePeriods(1).TimeOfDay)
            Assert.Equal("Road names", sources(1).Contribution)
            Assert.Equal("Aerial Photographs", sources(2).SourceCitation.Title)
            Assert.Equal("2006", sources(2).SourceTimePeriod.TimePeriodInfo.TimePeriods(0).CalendarDate)

            ' There are two process steps from the sample, then the new one with its contact
            ' person.
            Dim steps = .Lineage.ProcessStepList
            Assert.Equal(3, steps.Count)
            Assert.Equal("0900", steps(0).ProcessTime)
            Assert.Equal("Jane Mapper", steps(0).ProcessContact.Person)
            Assert.Equal({"LINES", "INDEX"}, steps(1).UsedCitationAbbreviations)
            Assert.Equal({"ROADS"}, steps(1).ProducedCitationAbbreviations)
            Assert.Equal("Sam Checker", steps(2).ProcessContact.Person)
        End With
    End Sub

    <Fact>
    Public Sub SpatialDataOrganizationRoundTrips()
        Dim m As MetadataMain = RoundTrip(
            Sub(md)
                With md.SpatialDataOrganization.DirectSpatialReference
                    ' The term is built for the SDTS list, matching the sample, which already uses
                    ' SDTS terms.
                    Dim term As New DataOrganizationClasses.PointVectorTermsDescription(md.SpatialDataOrganization.DirectSpatialReference, DataOrganizationClasses.PointVectorTermType.SDTS, md)
                    term.TermType = "Label point"
                    term.TermCount = "12"
                    .PointVectorObjectInformation.TermsList.Add(term)
                End With
            End Sub)

        With m.SpatialDataOrganization
            Assert.Equal("Sangamon County, Illinois", .IndirectSpatialReference)
            Assert.Equal("Vector", .DirectSpatialReference.ReferenceMethod)
            Assert.True(.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS)
            Dim terms = .DirectSpatialReference.PointVectorObjectInformation.TermsList
            ' The sample's two terms keep their order and counts, and the new term comes last.
            Assert.Equal({"Complete chain", "Node, planar graph", "Label point"}, terms.Select(Function(t) t.TermType))
            Assert.Equal({"5120", "3977", "12"}, terms.Select(Function(t) t.TermCount))
        End With
    End Sub

    <Fact>
    Public Sub SpatialReferenceRoundTrips()
        Dim m As MetadataMain = RoundTrip(
            Sub(md)
                With md.SpatialReference
                    ' The first system added is a state plane grid on a transverse Mercator
                    ' projection with six definition values, and its planar info gets an encoding
                    ' method and distance units.
                    Dim planar As New PlanarSystem(.HorizontalCoordSystem, md)
                    planar.SystemType = PlanarSystemType.GridCoordinateSystem
                    planar.GridCoordSystem.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem
                    planar.GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.TransverseMercator
                    planar.GridCoordSystem.SystemDefinitionValues.AddRange({"1201", "0.999975", "-88.333", "36.667", "300000", "0"})
                    planar.PlanarCoordinateInfo.EncodingMethod = "coordinate pair"
                    planar.PlanarCoordinateInfo.DistanceUnits = "survey feet"
                    .HorizontalCoordSystem.PlanarSystem.Add(planar)
                    ' An ARC grid read from a file that held only part of its equirect fields.
                    planar = New PlanarSystem(.HorizontalCoordSystem, md)
                    planar.SystemType = PlanarSystemType.GridCoordinateSystem
                    planar.GridCoordSystem.GridSystemType = GridCoordSystemType.ARCCoordinateSystem
                    planar.GridCoordSystem.GridCoordARCCoordType = GridCoordSystemARCCoordType.Equirectangular
                    planar.GridCoordSystem.SystemDefinitionValues.AddRange({"3", "30"})
                    .HorizontalCoordSystem.PlanarSystem.Add(planar)

                    .VerticalCoordSystem.DepthSystem.DatumName = "Mean lower low water"
                    .VerticalCoordSystem.DepthSystem.Resolutions.Add("0.5")
                End With
            End Sub)

        With m.SpatialReference.HorizontalCoordSystem
            Assert.Equal(HorizontalSystemType.Planar, .SystemType)
            ' There are two planar systems from the sample plus the two added here.
            Assert.Equal(4, .PlanarSystem.Count)

            ' Entries 0 and 1 are the sample's: a UTM grid and an Albers projection.
            Assert.Equal(PlanarSystemType.GridCoordinateSystem, .PlanarSystem(0).SystemType)
            Assert.Equal(GridCoordSystemType.UniversalTransverseMercator, .PlanarSystem(0).GridCoordSystem.GridSystemType)
            Assert.Equal({"16", "0.9996", "-87", "0", "500000", "0"}, .PlanarSystem(0).GridCoordSystem.SystemDefinitionValues)
            Assert.Equal(PlanarInfoEncodingType.CoordinateRepresentation, .PlanarSystem(0).PlanarCoordinateInfo.EncodingType)
            Assert.Equal("0.01", .PlanarSystem(0).PlanarCoordinateInfo.CoordinateRepresentation.OrdinateResolution)

            Assert.Equal(MapProjectionSystemType.AlbersConicalEqualArea, .PlanarSystem(1).MapProjection.MapProjectionType)
            Assert.Equal("Albers Conical Equal Area", .PlanarSystem(1).MapProjection.SystemName)
            Assert.Equal({"29.5", "45.5", "-96", "23", "0", "0"}, .PlanarSystem(1).MapProjection.SystemDefinitionValues)

            ' Entry 2 is the state plane grid added above, with all six values back in the order
            ' given.
            Assert.Equal(GridCoordSystemStatePlaneType.TransverseMercator, .PlanarSystem(2).GridCoordSystem.GridSystemStatePlaneType)
            Assert.Equal({"1201", "0.999975", "-88.333", "36.667", "300000", "0"}, .PlanarSystem(2).GridCoordSystem.SystemDefinitionValues)
            Assert.Equal("survey feet", .PlanarSystem(2).PlanarCoordinateInfo.DistanceUnits)
            Assert.Equal(GridCoordSystemType.ARCCoordinateSystem, .PlanarSystem(3).GridCoordSystem.GridSystemType)
            ' Of the two values given to the ARC grid, the test expects only the first back after
            ' the reload.
            Assert.Equal({"3"}, .PlanarSystem(3).GridCoordSystem.SystemDefinitionValues)

            Assert.Equal("North American Datum of 1983", .GeodeticModel.HorizontalDatumName)
            Assert.Equal("298.257222101", .GeodeticModel.DenominatorFlatteningRatio)
        End With
        With m.SpatialReference.VerticalCoordSystem
            Assert.Equal({"0.1", "1"}, .AltitudeSystem.Resolutions)
            Assert.Equal("Attribute values", .AltitudeSystem.EncodingMethod)
            Assert.Equal("Mean lower low water", .DepthSystem.DatumName)
            Assert.Equal({"0.5"}, .DepthSystem.Resolutions)
        End With
    End Sub

    <Fact>
    Public Sub EntityAndAttributeRoundTrips()
        Dim m As MetadataMain = RoundTrip(
            Sub(md)
                With md.EntityAndAttribute
                    ' The new attribute is made for the first detailed description and gets two
                    ' domains, a codeset then an unrepresentable one.
                    Dim attr As New EntityAndAttributeClasses.Attribute(.DetailedDescriptions(0), md)
                    attr.Label = "SURFACE"
                    Dim codeset As New EntityAndAttributeClasses.AttributeDomain(attr, md)
                    codeset.DomainType = EntityAndAttributeClasses.AttributeDomainType.Codeset
                    codeset.CodesetDomain.Name = "Surface codes"
                    attr.DomainList.Add(codeset)
                    Dim udom As New EntityAndAttributeClasses.AttributeDomain(attr, md)
                    udom.DomainType = EntityAndAttributeClasses.AttributeDomainType.Unrepresentable
                    udom.UnrepresentableDomain = "Free text"
                    attr.DomainList.Add(udom)
                    .DetailedDescriptions(0).Attributes.Add(attr)
                    ' This removes the second of overview 1's detail citations, and the reload
                    ' expects only the first to be left.
                    .OverviewDescriptions(1).DetailCitation.RemoveAt(1)
                End With
            End Sub)

        With m.EntityAndAttribute
            ' Single throws if the save produced more than one detailed description.
            Dim detail = .DetailedDescriptions.Single()
            Assert.Equal("roads.dbf", detail.EntityType.Label)
            Assert.Equal("County Survey Office", detail.EntityType.DefinitionSource)
            ' The sample's two attributes come first, then the new one at index 2.
            Assert.Equal(3, detail.Attributes.Count)

            Dim classAttr = detail.Attributes(0)
            Assert.Equal("CLASS", classAttr.Label)
            ' The sample's first attribute carries an enumerated domain, dates, accuracy info and
            ' a measurement frequency. The removal test below expects none of these to pass to the
            ' attribute that takes its place.
            Assert.Equal(EntityAndAttributeClasses.AttributeDomainType.Enumerated, classAttr.DomainList(0).DomainType)
            Assert.Equal({"Interstate", "County road"}, classAttr.DomainList(0).EnumeratedDomains.Select(Function(d) d.ValueDefinition))
            Assert.Equal("2008", classAttr.DateList(0).EndingDate)
            Assert.Equal("Percent matching field checks.", classAttr.AccuracyInformation.Explanation)
            Assert.Equal("Annually", classAttr.MeasurementFrequency)

            Dim range = detail.Attributes(1).DomainList(0)
            Assert.Equal(EntityAndAttributeClasses.AttributeDomainType.Ranged, range.DomainType)
            Assert.Equal("8", range.RangeDomain.Maximum)
            Assert.Equal("lanes", range.RangeDomain.UnitsOfMeasure)

            Assert.Equal("Surface codes", detail.Attributes(2).DomainList(0).CodesetDomain.Name)
            Assert.Equal("Free text", detail.Attributes(2).DomainList(1).UnrepresentableDomain)

            Assert.Equal(2, .OverviewDescriptions.Count)
            Assert.Equal("Names follow the street index.", .OverviewDescriptions(1).Overview)
            Assert.Equal({"Street Index"}, .OverviewDescriptions(1).DetailCitation)
        End With
    End Sub

    <Fact>
    Public Sub DistributionsRoundTrip()
        Dim m As MetadataMain = RoundTrip(
            Sub(md)
                ' This builds one distribution down to an offline transfer. Each object gets its
                ' parent in the constructor and is then added to that parent's list, from the
                ' innermost up, and finally the distribution goes into md.Distributions.
                Dim dist As New Distribution(md)
                dist.ResourceDescription = "Plotted maps"
                Dim order As New DistributionClasses.StandardOrderProcess(dist, md)
                order.ProcessType = DistributionClasses.OrderProcessType.Digital
                Dim digital As New DistributionClasses.DigitalOrder(order, md)
                digital.TransferInformation.FormatName = "PDF"
                Dim transfer As New DistributionClasses.TransferOption(digital, md)
                Dim offline As New DistributionClasses.OfflineTransfer(transfer, md)
                offline.OfflineMedia = "DVD"
                offline.RecordingFormats.Add("UDF")
                transfer.OfflineTransfer.Add(offline)
                digital.TransferOptions.Add(transfer)
                order.DigitalOrders.Add(digital)
                dist.StandardOrderProcess.Add(order)
                md.Distributions.Add(dist)
            End Sub)

        ' There are two distributions from the sample and the new one last.
        Assert.Equal(3, m.Distributions.Count)
        With m.Distributions(0)
            Assert.Equal("County Survey Office", .Distributor.Organization)
            Assert.Equal("No warranty.", .DistributionLiability)
            ' Sample distribution 0 uses a non-digital standard order plus a custom order process.
            Assert.Equal(DistributionClasses.OrderProcessType.NonDigital, .StandardOrderProcess(0).ProcessType)
            Assert.Equal("Printed atlas, 40 sheets.", .StandardOrderProcess(0).NonDigitalOrder)
            Assert.Equal("One week", .StandardOrderProcess(0).Turnaround)
            Assert.Equal("Custom plots on request.", .CustomOrderProcess)
            Assert.Equal("20080401", .AvailableTimePeriod.TimePeriods(0).CalendarDate)
        End With

        ' Sample distribution 1 has one digital order with two digital forms. The first has a
        ' version number, network addresses and an offline option; the second has a version date
        ' and a dial-up contact.
        With m.Distributions(1)
            Assert.Equal("John Server", .Distributor.Person)
            Dim order = .StandardOrderProcess.Single()
            Assert.Equal(DistributionClasses.OrderProcessType.Digital, order.ProcessType)
            Assert.Equal("Download from the web site.", order.OrderingInstructions)
            Assert.Equal(2, order.DigitalOrders.Count)

            Dim shape = order.DigitalOrders(0)
            Assert.Equal(DistributionClasses.FormatVersionType.VersionNumber, shape.TransferInformation.FormatVersionType)
            Assert.Equal("2.5", shape.TransferInformation.FileTransferSize)
            Dim online = shape.TransferOptions(0).OnlineTransfer(0)
            Assert.Equal(DistributionClasses.ComputerContactType.NetworkAddress, online.ComputerContacts(0).ContactType)
            Assert.Equal(2, online.ComputerContacts(0).NetworkAddresses.Count)
            Assert.Equal("Download the zip file.", online.AccessInstructions)
            Dim offline = shape.TransferOptions(0).OfflineTransfer(0)
            Assert.Equal({"650"}, offline.RecordingCapacity.RecordingDensities)
            Assert.Equal("megabytes", offline.RecordingCapacity.RecordingDensityUnits)
            Assert.Equal("Readable on any computer.", offline.CompatibilityInfo)

            Dim dxf = order.DigitalOrders(1)
            Assert.Equal("20070101", dxf.TransferInformation.FormatVersion)
            Dim dialup = dxf.TransferOptions(0).OnlineTransfer(0).ComputerContacts(0)
            Assert.Equal(DistributionClasses.ComputerContactType.DialupInstructions, dialup.ContactType)
            Assert.Equal("9600", dialup.DialupInstructions.LowestBPS)
            Assert.Equal({"roads.dxf"}, dialup.DialupInstructions.DialupFilenames)
        End With

        With m.Distributions(2)
            Assert.Equal("Plotted maps", .ResourceDescription)
            Dim offline = .StandardOrderProcess(0).DigitalOrders(0).TransferOptions(0).OfflineTransfer(0)
            Assert.Equal("DVD", offline.OfflineMedia)
            Assert.Equal({"UDF"}, offline.RecordingFormats)
        End With
    End Sub

    <Fact>
    Public Sub MetadataReferenceRoundTrips()
        Dim m As MetadataMain = RoundTrip(
            Sub(md)
                md.Reference.MetadataDate = "20240101"
                ' The new extension is expected after the sample's two.
                Dim ext As New ReferenceClasses.Extension(md.Reference, md)
                ext.ProfileName = "Remote Sensing Extension"
                md.Reference.Extensions.Add(ext)
            End Sub)

        With m.Reference
            Assert.Equal("20240101", .MetadataDate)
            Assert.Equal("20100320", .FutureReviewDate)
            Assert.Equal("Jane Mapper", .Contact.Person)
            Assert.Equal("FGDC-STD-001-1998", .StandardVersion)
            Assert.Equal("local time", .TimeConvention)
            Assert.Equal("No restrictions", .SecurityInformation.HandlingDescription)
            Assert.Equal({"Biological Data Profile", "Shoreline Profile", "Remote Sensing Extension"}, .Extensions.Select(Function(x) x.ProfileName))
            Assert.Equal(2, .Extensions(1).OnlineLinkages.Count)
        End With
    End Sub

    <Fact>
    Public Sub ATimePeriodThatChangesItsTypeIsSavedAsTheNewTypeOnly()
        ' The sample's period is a range of two dates. The edit switches the type, empties the
        ' list and adds one period, so Single fails if any period of the old range came back.
        Dim m As MetadataMain = RoundTrip(Sub(md)
                                              With md.Identification.TimePeriod.TimePeriodInfo
                                                  .TimePeriodType = TimePeriodTypes.SingleDateTime
                                                  .TimePeriods.Clear()
                                                  .AddTimePeriod("2009", "")
                                              End With
                                          End Sub)

        With m.Identification.TimePeriod.TimePeriodInfo
            Assert.Equal(TimePeriodTypes.SingleDateTime, .TimePeriodType)
            Assert.Equal("2009", .TimePeriods.Single().CalendarDate)
        End With
    End Sub

    <Fact>
    Public Sub AContactThatChangesItsPrimaryIsSavedInTheNewFormOnly()
        ' The sample's contact is organization-primary. Only the type changes here, and the person
        ' name must still come back.
        Dim m As MetadataMain = RoundTrip(Sub(md) md.Identification.Contact.ContactType = [Shared].ContactClasses.ContactType.PersonPrimary)

        Assert.Equal([Shared].ContactClasses.ContactType.PersonPrimary, m.Identification.Contact.ContactType)
        Assert.Equal("Jane Mapper", m.Identification.Contact.Person)
        ' This reopens the file RoundTrip wrote to check the XML itself: under cntinfo the
        ' person-primary element cntperp comes first, and no cntorgp, the organization-primary
        ' form, is left.
        Dim doc As New XmlDocument
        doc.Load(Path.Combine(mDir, "saved.xml"))
        Dim cntinfo As XmlNode = doc.SelectSingleNode("/metadata/idinfo/ptcontac/cntinfo")
        Assert.Equal("cntperp", cntinfo.FirstChild.Name)
        Assert.Null(cntinfo.SelectSingleNode("cntorgp"))
    End Sub

    <Fact>
    Public Sub ADirectReferenceOrAHorizontalSystemThatChangesItsKindIsSavedAsTheNewKindOnly()
        ' The edit switches the point-vector info from SDTS to VPF and the horizontal system from
        ' planar to geographic, each with one value of the new kind. The reload must report the
        ' new kinds and keep those values.
        Dim m As MetadataMain = RoundTrip(
            Sub(md)
                md.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS = False
                md.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.VPFTopologyLayer = "2"
                md.SpatialReference.HorizontalCoordSystem.SystemType = HorizontalSystemType.Geographic
                md.SpatialReference.HorizontalCoordSystem.GeographicSystem.LatitudeResolution = "0.001"
            End Sub)

        Assert.False(m.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS)
        Assert.Equal("2", m.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.VPFTopologyLayer)
        Assert.Equal(HorizontalSystemType.Geographic, m.SpatialReference.HorizontalCoordSystem.SystemType)
        Assert.Equal("0.001", m.SpatialReference.HorizontalCoordSystem.GeographicSystem.LatitudeResolution)
    End Sub

    <Fact>
    Public Sub AListItemIsSavedWithNothingOfTheItemThatStoodInItsPlace()
        Dim m As MetadataMain = RoundTrip(
            Sub(md)
                ' Each of these removes the first item of a sample list, so the item after it
                ' moves into first place.
                md.DataQuality.Lineage.ProcessStepList.RemoveAt(0)
                md.EntityAndAttribute.DetailedDescriptions(0).Attributes.RemoveAt(0)
                ' The attribute now first is the sample's LANES, whose ranged domain is made
                ' unrepresentable here.
                With md.EntityAndAttribute.DetailedDescriptions(0).Attributes(0).DomainList(0)
                    .DomainType = EntityAndAttributeClasses.AttributeDomainType.Unrepresentable
                    .UnrepresentableDomain = "Any count"
                End With
                ' This removes the first digital form of distribution 1, the one with the version
                ' number, network addresses and offline option.
                md.Distributions(1).StandardOrderProcess(0).DigitalOrders.RemoveAt(0)
            End Sub)

        ' The surviving step must take nothing from the removed first step, which had a 0900 time
        ' and a contact person, so both come back empty.
        Dim procStep = m.DataQuality.Lineage.ProcessStepList.Single()
        Assert.Equal("", procStep.ProcessTime)
        Assert.Equal("", procStep.ProcessContact.Person)
        ' Likewise LANES takes neither the removed attribute's measurement frequency nor its
        ' dates, and it keeps one domain, of the new type.
        Dim lanes = m.EntityAndAttribute.DetailedDescriptions(0).Attributes.Single()
        Assert.Equal("LANES", lanes.Label)
        Assert.Equal(EntityAndAttributeClasses.AttributeDomainType.Unrepresentable, lanes.DomainList.Single().DomainType)
        Assert.Equal("", lanes.MeasurementFrequency)
        Assert.Equal(0, lanes.DateList.Count)
        ' The remaining form keeps its version date and dial-up contact and takes no transfer size
        ' from the removed form.
        Dim dxf = m.Distributions(1).StandardOrderProcess(0).DigitalOrders.Single()
        Assert.Equal(DistributionClasses.FormatVersionType.VersionDate, dxf.TransferInformation.FormatVersionType)
        Assert.Equal("", dxf.TransferInformation.FileTransferSize)
        Assert.Equal(DistributionClasses.ComputerContactType.DialupInstructions, dxf.TransferOptions.Single().OnlineTransfer.Single().ComputerContacts.Single().ContactType)
        Dim doc As New XmlDocument
        doc.Load(Path.Combine(mDir, "saved.xml"))
        ' The XPath union matches any attribute domain other than udom, and any format version
        ' number, network address or offline option, left in the XML. After these edits each of
        ' them could only come from a removed item or the replaced domain, so the result must be
        ' empty.
        Assert.Empty(doc.SelectNodes("//attr/attrdomv/*[name() != 'udom'] | //digform/digtinfo/formvern | //networka | //offoptn"))
    End Sub

    <Fact>
    Public Sub LoadingAMissingFileCreatesAnEmptyRecord()
        Dim filename As String = Path.Combine(mDir, "new.shp.xml")
        Dim m As New MetadataMain
        ' Loading the sample first fills the model, so the checks below show that loading the
        ' missing path replaces all of it instead of keeping the sample's values.
        m.Load(mSample)
        m.Load(filename)

        ' Loading a path that does not exist writes a new file there.
        Assert.True(File.Exists(filename))
        Assert.Equal("", m.Identification.Abstract)
        Assert.Equal(0, m.Distributions.Count)
        Dim doc As New XmlDocument
        doc.LoadXml(m.ToString)
        ' The empty record serializes with these six sections in this order and no distribution
        ' section, in line with the zero distributions above.
        Assert.Equal({"idinfo", "dataqual", "spdoinfo", "spref", "eainfo", "metainfo"}, doc.DocumentElement.ChildNodes.Cast(Of XmlNode).Select(Function(n) n.Name))

        ' The new record can be edited, saved and read back like any loaded file.
        m.Identification.Abstract = "New layer"
        m.Save(filename)
        Dim again As New MetadataMain
        again.Load(filename)
        Assert.Equal("New layer", again.Identification.Abstract)
    End Sub

    <Fact>
    Public Sub GetOrCreateNodesSetsTheCount()
        Dim doc As New XmlDocument
        doc.LoadXml("<p><a>1</a><a>2</a><a>3</a><b/></p>")
        Dim p As XmlNode = doc.DocumentElement
        Dim m As New MetadataMain

        ' With index -1 nothing is returned, and count 1 trims the three a elements down to the
        ' first.
        Assert.Null(m.GetOrCreateNodes(p, "a", -1, 1))
        Assert.Equal("<p><a>1</a><b /></p>", p.OuterXml)

        ' Count 3 with one a present adds two empty ones right after the existing a, before b, and
        ' index 2 returns the third, at child position 2.
        Dim third As XmlNode = m.GetOrCreateNodes(p, "a", 2, 3)
        Assert.Same(p.ChildNodes(2), third)
        Assert.Equal("<p><a>1</a><a /><a /><b /></p>", p.OuterXml)

        ' With no c present, two are appended at the end, and index 0 returns the first of them,
        ' which gets the text.
        m.GetOrCreateNodes(p, "c", 0, 2).InnerText = "x"
        Assert.Equal("<p><a>1</a><a /><a /><b /><c>x</c><c /></p>", p.OuterXml)

        ' Count 0 removes every a, so b becomes the first child, and GetOrCreateNode returns that
        ' existing b instead of making another.
        m.GetOrCreateNodes(p, "a", -1, 0)
        Assert.Same(p.FirstChild, m.GetOrCreateNode(p, "b"))
        Assert.Equal("<p><b /><c>x</c><c /></p>", p.OuterXml)
    End Sub

End Class
