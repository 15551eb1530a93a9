' Writes citations, contacts, time periods and the reference's security and extension details into
' FGDC metadata XML, and reads citations, contacts and time periods back from the same element
' layouts. Each Save method finds or creates its wrapper element under the node it is handed, then
' fills child elements only for the values it chooses to write, so the caller decides where each
' block lands in the tree. Repeated values go through GetOrCreateNodes: it is first called with
' index -1 and the list's count, then once per index inside a loop. SaveCitation calls itself for
' a larger work, and PopulateCitation reads that nested citeinfo back through the same recursion.
Option Strict Off
Option Explicit On

Imports System.Xml.XPath
Imports mwOpenMetadataManager.FGDCMetadata.Shared
Imports mwOpenMetadataManager.FGDCMetadata.Shared.Topic
Imports mwOpenMetadataManager.FGDCMetadata.Shared.TopicClasses
Imports mwOpenMetadataManager.FGDCMetadata.Shared.FormatClasses
Imports mwOpenMetadataManager.FGDCMetadata.Shared.SpatialReferenceClasses

Namespace FGDCMetadata
Partial Public Class MetadataMain

    ''' <summary>
    ''' Writes the metsi block under node from the reference's security information. When all three
    ''' fields are empty, no metsi element is created or touched. Otherwise each child is written
    ''' only for a non-empty field, in the order metscs, metsc, metshd.
    ''' </summary>
    Private Sub SaveRefSecurity(ByRef node As Xml.XmlNode)
        If _Reference.SecurityInformation.ClassificationSystem <> "" Or _Reference.SecurityInformation.Classification <> "" Or _Reference.SecurityInformation.HandlingDescription <> "" Then
            Dim metsiNode As Xml.XmlNode = GetOrCreateNode(node, "metsi")

            If _Reference.SecurityInformation.ClassificationSystem <> "" Then
                Dim flt As Xml.XmlNode = GetOrCreateNode(metsiNode, "metscs")
                flt.InnerText = _Reference.SecurityInformation.ClassificationSystem
            End If

            If _Reference.SecurityInformation.Classification <> "" Then
                Dim met As Xml.XmlNode = GetOrCreateNode(metsiNode, "metsc")
                met.InnerText = _Reference.SecurityInformation.Classification
            End If

            If _Reference.SecurityInformation.HandlingDescription <> "" Then
                Dim met As Xml.XmlNode = GetOrCreateNode(metsiNode, "metshd")
                met.InnerText = _Reference.SecurityInformation.HandlingDescription
            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes one metextns element per entry in the reference's extension list. Each one holds an
    ''' optional metprof and one onlink per online linkage of that extension.
    ''' </summary>
    Private Sub SaveRefExtensions(ByRef node As Xml.XmlNode)
        ' This call uses index -1 and ignores its result, so it is made for its effect on the
        ' metextns elements under node before the loop fills them by index. With zero extensions
        ' the loop body never runs.
        GetOrCreateNodes(node, "metextns", -1, _Reference.Extensions.Count)

        For i As Integer = 0 To _Reference.Extensions.Count - 1
            ' Index i picks the i-th metextns element. The same count is passed on every call, so
            ' each lookup agrees with the -1 call above.
            Dim mextNode As Xml.XmlNode = GetOrCreateNodes(node, "metextns", i, _Reference.Extensions.Count)

            If _Reference.Extensions(i).ProfileName <> "" Then
                Dim flt As Xml.XmlNode = GetOrCreateNode(mextNode, "metprof")
                flt.InnerText = _Reference.Extensions(i).ProfileName
            End If

            ' The same -1-then-per-index pattern, one level down, for the linkages of this
            ' extension.
            GetOrCreateNodes(mextNode, "onlink", -1, _Reference.Extensions(i).OnlineLinkages.Count)
            For k As Integer = 0 To _Reference.Extensions(i).OnlineLinkages.Count - 1
                Dim flt As Xml.XmlNode = GetOrCreateNodes(mextNode, "onlink", k, _Reference.Extensions(i).OnlineLinkages.Count)
                flt.InnerText = _Reference.Extensions(i).OnlineLinkages(k)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Writes citation into a citeinfo element under citeXML, filling one child element per
    ''' non-empty field. Scalar fields go through GetOrCreateNode, so saving twice reuses the same
    ''' element names. List fields go through GetOrCreateNodes by index.
    ''' </summary>
    Private Sub SaveCitation(ByRef citeXML As Xml.XmlNode, ByVal citation As FGDCMetadata.Shared.Citation)
        Dim cNode As Xml.XmlNode = GetOrCreateNode(citeXML, "citeinfo")

        GetOrCreateNodes(cNode, "origin", -1, citation.Originators.Count)
        For i As Integer = 0 To citation.Originators.Count - 1
            ' An empty originator is skipped here, yet the count passed to GetOrCreateNodes still
            ' includes it. For example, with three originators and the middle one empty, the
            ' per-index call is made only for indexes 0 and 2.
            If citation.Originators(i) <> "" Then
                Dim flt As Xml.XmlNode = GetOrCreateNodes(cNode, "origin", i, citation.Originators.Count)
                flt.InnerText = citation.Originators(i)
            End If
        Next
        If citation.PublicationDate <> "" Then
            Dim flt As Xml.XmlNode = GetOrCreateNode(cNode, "pubdate")
            flt.InnerText = citation.PublicationDate
        End If
        If citation.PublicationTime <> "" Then
            Dim flt As Xml.XmlNode = GetOrCreateNode(cNode, "pubtime")
            flt.InnerText = citation.PublicationTime
        End If
        If citation.Title <> "" Then
            Dim flt As Xml.XmlNode = GetOrCreateNode(cNode, "title")
            flt.InnerText = citation.Title
        End If
        If citation.Edition <> "" Then
            Dim flt As Xml.XmlNode = GetOrCreateNode(cNode, "edition")
            flt.InnerText = citation.Edition
        End If
        If citation.DataPresentationFormat <> "" Then
            Dim flt As Xml.XmlNode = GetOrCreateNode(cNode, "geoform")
            flt.InnerText = citation.DataPresentationFormat
        End If
        If citation.OtherCitationDetails <> "" Then
            Dim flt As Xml.XmlNode = GetOrCreateNode(cNode, "othercit")
            flt.InnerText = citation.OtherCitationDetails
        End If

        ' serinfo is created only when at least one of its two children has text, so a citation
        ' with no series information gets no serinfo element from this call.
        If citation.SeriesInformation.IssueIdentification <> "" Or citation.SeriesInformation.SeriesName <> "" Then
            Dim serInfo As Xml.XmlNode = GetOrCreateNode(cNode, "serinfo")

            If citation.SeriesInformation.SeriesName <> "" Then
                Dim serInfoNode As Xml.XmlNode = GetOrCreateNode(serInfo, "sername")
                serInfoNode.InnerText = citation.SeriesInformation.SeriesName
            End If

            If citation.SeriesInformation.IssueIdentification <> "" Then
                Dim issuInfonode As Xml.XmlNode = GetOrCreateNode(serInfo, "issue")
                issuInfonode.InnerText = citation.SeriesInformation.IssueIdentification
            End If

        End If

        ' pubinfo follows the same rule as serinfo: it is written only when the place or the
        ' publisher is non-empty, and only the non-empty children go inside it.
        If citation.PublicationInformation.PublicationPlace <> "" Or citation.PublicationInformation.Publisher <> "" Then
            Dim pubInfo As Xml.XmlNode = GetOrCreateNode(cNode, "pubinfo")

            If citation.PublicationInformation.PublicationPlace <> "" Then
                Dim placeInfo As Xml.XmlNode = GetOrCreateNode(pubInfo, "pubplace")
                placeInfo.InnerText = citation.PublicationInformation.PublicationPlace
            End If

            If citation.PublicationInformation.Publisher <> "" Then
                Dim pubnode As Xml.XmlNode = GetOrCreateNode(pubInfo, "publish")
                pubnode.InnerText = citation.PublicationInformation.Publisher
            End If
        End If

        ' Online linkages follow the same rule as originators: empty entries are skipped, while
        ' the count passed in still includes them.
        GetOrCreateNodes(cNode, "onlink", -1, citation.OnlineLinkages.Count)
        For j As Integer = 0 To citation.OnlineLinkages.Count - 1
            If citation.OnlineLinkages(j) <> "" Then
                Dim flt As Xml.XmlNode = GetOrCreateNodes(cNode, "onlink", j, citation.OnlineLinkages.Count)
                flt.InnerText = citation.OnlineLinkages(j)
            End If
        Next

        ' A larger work is written only when it exists and has a title. The recursive call puts a
        ' nested citeinfo inside lworkcit, the path PopulateCitation reads back as
        ' lworkcit/citeinfo. Each level in the chain of larger works adds one more level of
        ' nesting.
        If citation.LargerWorkCitation IsNot Nothing AndAlso citation.LargerWorkCitation.Title <> "" Then
            Dim LWCit As Xml.XmlNode = GetOrCreateNode(cNode, "lworkcit")
            SaveCitation(LWCit, citation.LargerWorkCitation)
        End If

    End Sub

    ''' <summary>
    ''' Writes contact into a cntinfo element under contactXML. The person/organization pair goes
    ''' into cntperp or cntorgp depending on ContactType; a type that is neither of these two writes
    ''' no wrapper at all. Position, hours and instructions follow, then the repeated phone, fax,
    ''' TDD/TTY, email and address elements.
    ''' </summary>
    Private Sub SaveContact(ByRef contactXML As Xml.XmlNode, ByRef contact As FGDCMetadata.Shared.Contact)
        Dim COnNode As Xml.XmlNode = GetOrCreateNode(contactXML, "cntinfo")

        If contact.ContactType = ContactClasses.ContactType.PersonPrimary Then
            ' With both person and organization empty, no wrapper is written or swapped, and any
            ' wrapper already present is left untouched.
            If contact.Person <> "" Or contact.Organization <> "" Then
                ' A contact that was organization-primary swaps its wrapper in place.
                Dim oldWrapper As Xml.XmlNode = COnNode.SelectSingleNode("cntorgp")
                ' ReplaceChild puts a fresh, empty cntperp where cntorgp stood. The old wrapper's
                ' person and organization children are therefore dropped, and the new wrapper
                ' takes the old one's position among cntinfo's children before the next line looks
                ' up cntperp.
                If oldWrapper IsNot Nothing Then COnNode.ReplaceChild(COnNode.OwnerDocument.CreateElement("cntperp"), oldWrapper)
                Dim cntperp As Xml.XmlNode = GetOrCreateNode(COnNode, "cntperp")
                If contact.Person <> "" Then
                    Dim cntnode As Xml.XmlNode = GetOrCreateNode(cntperp, "cntper")
                    cntnode.InnerText = contact.Person
                End If

                If contact.Organization <> "" Then
                    Dim cntnode As Xml.XmlNode = GetOrCreateNode(cntperp, "cntorg")
                    cntnode.InnerText = contact.Organization
                End If
            End If
        ElseIf contact.ContactType = ContactClasses.ContactType.OrgPrimary Then
            If contact.Person <> "" Or contact.Organization <> "" Then
                ' A contact that was person-primary swaps its wrapper in place.
                Dim oldWrapper As Xml.XmlNode = COnNode.SelectSingleNode("cntperp")
                ' Same swap in the other direction: the new empty cntorgp takes the place of
                ' cntperp, and the old wrapper's children are discarded.
                If oldWrapper IsNot Nothing Then COnNode.ReplaceChild(COnNode.OwnerDocument.CreateElement("cntorgp"), oldWrapper)
                Dim cntorgp As Xml.XmlNode = GetOrCreateNode(COnNode, "cntorgp")
                ' The organization-primary branch writes cntorg before cntper, the reverse of the
                ' person-primary branch above.
                If contact.Organization <> "" Then
                    Dim cntnode As Xml.XmlNode = GetOrCreateNode(cntorgp, "cntorg")
                    cntnode.InnerText = contact.Organization
                End If

                If contact.Person <> "" Then
                    Dim cntnode As Xml.XmlNode = GetOrCreateNode(cntorgp, "cntper")
                    cntnode.InnerText = contact.Person
                End If
            End If

        End If

        ' Position, hours and instructions sit directly under cntinfo, outside the primary
        ' wrapper, and each is written only when non-empty.
        If contact.Position <> "" Then
            Dim cntpos As Xml.XmlNode = GetOrCreateNode(COnNode, "cntpos")
            cntpos.InnerText = contact.Position
        End If

        If contact.HoursOfService <> "" Then
            Dim hours As Xml.XmlNode = GetOrCreateNode(COnNode, "hours")
            hours.InnerText = contact.HoursOfService
        End If

        If contact.ContactInstructions <> "" Then
            Dim inst As Xml.XmlNode = GetOrCreateNode(COnNode, "cntinst")
            inst.InnerText = contact.ContactInstructions
        End If

        ' Each repeated field uses the -1 call with the list's count, then fills elements by
        ' index. Unlike the citation lists, empty entries here are still written, as elements with
        ' empty text.
        GetOrCreateNodes(COnNode, "cntvoice", -1, contact.VoiceTelephoneNumbers.Count)
        For i As Integer = 0 To contact.VoiceTelephoneNumbers.Count - 1
            Dim cntvoice As Xml.XmlNode = GetOrCreateNodes(COnNode, "cntvoice", i, contact.VoiceTelephoneNumbers.Count)
            cntvoice.InnerText = contact.VoiceTelephoneNumbers(i)
        Next

        GetOrCreateNodes(COnNode, "cntfax", -1, contact.FaxNumbers.Count)
        For i As Integer = 0 To contact.FaxNumbers.Count - 1
            Dim cntfax As Xml.XmlNode = GetOrCreateNodes(COnNode, "cntfax", i, contact.FaxNumbers.Count)
            cntfax.InnerText = contact.FaxNumbers(i)
        Next

        GetOrCreateNodes(COnNode, "cnttdd", -1, contact.TDDTTYNumbers.Count)
        For i As Integer = 0 To contact.TDDTTYNumbers.Count - 1
            Dim cntTDD As Xml.XmlNode = GetOrCreateNodes(COnNode, "cnttdd", i, contact.TDDTTYNumbers.Count)
            cntTDD.InnerText = contact.TDDTTYNumbers(i)
        Next

        GetOrCreateNodes(COnNode, "cntemail", -1, contact.EmailAddresses.Count)
        For i As Integer = 0 To contact.EmailAddresses.Count - 1
            Dim email As Xml.XmlNode = GetOrCreateNodes(COnNode, "cntemail", i, contact.EmailAddresses.Count)
            email.InnerText = contact.EmailAddresses(i)
        Next

        GetOrCreateNodes(COnNode, "cntaddr", -1, contact.Addresses.Count)
        ' Each cntaddr gets an optional addrtype, one address element per address line, then
        ' optional city, state, postal and country elements.
        For i As Integer = 0 To contact.Addresses.Count - 1
            Dim address As Xml.XmlNode = GetOrCreateNodes(COnNode, "cntaddr", i, contact.Addresses.Count)
            If contact.Addresses(i).AddressType <> "" Then
                Dim addtype As Xml.XmlNode = GetOrCreateNode(address, "addrtype")
                addtype.InnerText = contact.Addresses(i).AddressType
            End If

            ' The nested address lines use the same -1-then-per-index pattern under this cntaddr.
            ' The count passed is that address's own line count.
            GetOrCreateNodes(address, "address", -1, contact.Addresses(i).Addresses.Count)
            For j As Integer = 0 To contact.Addresses(i).Addresses.Count - 1
                Dim add As Xml.XmlNode = GetOrCreateNodes(address, "address", j, contact.Addresses(i).Addresses.Count)
                add.InnerText = contact.Addresses(i).Addresses(j)
            Next

            If contact.Addresses(i).City <> "" Then
                Dim cit As Xml.XmlNode = GetOrCreateNode(address, "city")
                cit.InnerText = contact.Addresses(i).City
            End If

            If contact.Addresses(i).StateOrProvince <> "" Then
                Dim cit As Xml.XmlNode = GetOrCreateNode(address, "state")
                cit.InnerText = contact.Addresses(i).StateOrProvince
            End If

            If contact.Addresses(i).PostalCode <> "" Then
                Dim cit As Xml.XmlNode = GetOrCreateNode(address, "postal")
                cit.InnerText = contact.Addresses(i).PostalCode
            End If

            If contact.Addresses(i).Country <> "" Then
                Dim cit As Xml.XmlNode = GetOrCreateNode(address, "country")
                cit.InnerText = contact.Addresses(i).Country
            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes TimePeriod into a timeinfo element under TimeXML, picking sngdate, rngdates or
    ''' mdattim from TimePeriodType. Each layout needs a matching entry count; when the count does
    ''' not match, timeinfo stays empty after the clear below.
    ''' </summary>
    Private Sub SaveTimePeriod(ByRef TimeXML As Xml.XmlNode, ByRef TimePeriod As TimePeriodClasses.TimePeriodInfo)
        Dim tiNode As Xml.XmlNode = GetOrCreateNode(TimeXML, "timeinfo")
        ' The period is written anew, so a period whose type changed keeps no element of its old type.
        tiNode.RemoveAll()
        ' A single date needs exactly one entry. A period of this type with zero or two entries
        ' leaves timeinfo with no children.
        If TimePeriod.TimePeriodType = TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.SingleDateTime Then
            If TimePeriod.TimePeriods.Count = 1 Then
                Dim sngdateNode As Xml.XmlNode = GetOrCreateNode(tiNode, "sngdate")
                If TimePeriod.TimePeriods(0).CalendarDate <> "" Then
                    Dim caldatenode As Xml.XmlNode = GetOrCreateNode(sngdateNode, "caldate")
                    caldatenode.InnerText = TimePeriod.TimePeriods(0).CalendarDate
                End If
                If TimePeriod.TimePeriods(0).TimeOfDay <> "" Then
                    Dim timenode As Xml.XmlNode = GetOrCreateNode(sngdateNode, "time")
                    timenode.InnerText = TimePeriod.TimePeriods(0).TimeOfDay
                End If
            End If
        ElseIf TimePeriod.TimePeriodType = TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.RangeDateTime Then
            ' A range needs exactly two entries: index 0 is the begin and index 1 the end. With
            ' three entries, for example, nothing is written inside timeinfo.
            If TimePeriod.TimePeriods.Count = 2 Then
                Dim rngdatesNode As Xml.XmlNode = GetOrCreateNode(tiNode, "rngdates")
                If TimePeriod.TimePeriods(0).CalendarDate <> "" Then
                    Dim begdatenode As Xml.XmlNode = GetOrCreateNode(rngdatesNode, "begdate")
                    begdatenode.InnerText = TimePeriod.TimePeriods(0).CalendarDate
                End If
                If TimePeriod.TimePeriods(0).TimeOfDay <> "" Then
                    Dim begtimenode As Xml.XmlNode = GetOrCreateNode(rngdatesNode, "begtime")
                    begtimenode.InnerText = TimePeriod.TimePeriods(0).TimeOfDay
                End If
                If TimePeriod.TimePeriods(1).CalendarDate <> "" Then
                    Dim datenode As Xml.XmlNode = GetOrCreateNode(rngdatesNode, "enddate")
                    datenode.InnerText = TimePeriod.TimePeriods(1).CalendarDate
                End If
                If TimePeriod.TimePeriods(1).TimeOfDay <> "" Then
                    Dim timenode As Xml.XmlNode = GetOrCreateNode(rngdatesNode, "endtime")
                    timenode.InnerText = TimePeriod.TimePeriods(1).TimeOfDay
                End If
            End If

        ElseIf TimePeriod.TimePeriodType = TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.MultipleDateTimes Then
            ' Any positive count is accepted, giving one sngdate per entry inside mdattim. An
            ' empty list leaves timeinfo empty.
            If TimePeriod.TimePeriods.Count > 0 Then
                Dim mttNode As Xml.XmlNode = GetOrCreateNode(tiNode, "mdattim")

                ' timeinfo has no children after the clear, so this pass builds mdattim's sngdate
                ' elements from the entry count alone, then fills each one by index.
                GetOrCreateNodes(mttNode, "sngdate", -1, TimePeriod.TimePeriods.Count)
                For i As Integer = 0 To TimePeriod.TimePeriods.Count - 1
                    Dim sngdateNode As Xml.XmlNode = GetOrCreateNodes(mttNode, "sngdate", i, TimePeriod.TimePeriods.Count)

                    If TimePeriod.TimePeriods(i).CalendarDate <> "" Then
                        Dim caldatenode As Xml.XmlNode = GetOrCreateNode(sngdateNode, "caldate")
                        caldatenode.InnerText = TimePeriod.TimePeriods(i).CalendarDate
                    End If
                    If TimePeriod.TimePeriods(i).TimeOfDay <> "" Then
                        Dim timenode As Xml.XmlNode = GetOrCreateNode(sngdateNode, "time")
                        timenode.InnerText = TimePeriod.TimePeriods(i).TimeOfDay
                    End If
                Next

            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the citation from a citeinfo node, the elements SaveCitation writes. A larger work
    ''' is read only into a citation that has one.
    ''' </summary>
    Private Sub PopulateCitation(ByRef citeXML As Xml.XmlNode, ByRef citation As FGDCMetadata.Shared.Citation)
        ' Each ReadText call passes the field's current value as its third argument and stores the
        ' result back in that same field. List fields are handed to ReadTextList together with the
        ' list itself.
        ReadTextList(citeXML, "origin", citation.Originators)
        citation.PublicationDate = ReadText(citeXML, "pubdate", citation.PublicationDate)
        citation.PublicationTime = ReadText(citeXML, "pubtime", citation.PublicationTime)
        citation.Title = ReadText(citeXML, "title", citation.Title)
        citation.Edition = ReadText(citeXML, "edition", citation.Edition)
        citation.DataPresentationFormat = ReadText(citeXML, "geoform", citation.DataPresentationFormat)
        citation.SeriesInformation.SeriesName = ReadText(citeXML, "serinfo/sername", citation.SeriesInformation.SeriesName)
        citation.SeriesInformation.IssueIdentification = ReadText(citeXML, "serinfo/issue", citation.SeriesInformation.IssueIdentification)
        citation.PublicationInformation.PublicationPlace = ReadText(citeXML, "pubinfo/pubplace", citation.PublicationInformation.PublicationPlace)
        citation.PublicationInformation.Publisher = ReadText(citeXML, "pubinfo/publish", citation.PublicationInformation.Publisher)
        citation.OtherCitationDetails = ReadText(citeXML, "othercit", citation.OtherCitationDetails)
        ReadTextList(citeXML, "onlink", citation.OnlineLinkages)

        ' The relative path only matches an lworkcit directly under this citeinfo, so each level
        ' of recursion reads exactly one level of nesting, mirroring how SaveCitation writes it.
        Dim lwXML As Xml.XmlNode = citeXML.SelectSingleNode("lworkcit/citeinfo")
        If lwXML IsNot Nothing AndAlso citation.LargerWorkCitation IsNot Nothing Then
            PopulateCitation(lwXML, citation.LargerWorkCitation)
        End If
    End Sub

    ''' <summary>
    ''' Fills the contact from a cntinfo node, the elements SaveContact writes. cntperp makes the
    ''' contact person-primary and cntorgp organization-primary.
    ''' </summary>
    Private Sub PopulateContact(ByRef contactXML As Xml.XmlNode, ByRef contact As FGDCMetadata.Shared.Contact)
        ' cntperp is checked first, so a node holding both wrappers is read as person-primary,
        ' from cntperp alone. With neither wrapper present, ContactType, Person and Organization
        ' all keep their current values.
        Dim primXML As Xml.XmlNode = contactXML.SelectSingleNode("cntperp")
        If primXML IsNot Nothing Then
            contact.ContactType = ContactClasses.ContactType.PersonPrimary
        Else
            primXML = contactXML.SelectSingleNode("cntorgp")
            If primXML IsNot Nothing Then contact.ContactType = ContactClasses.ContactType.OrgPrimary
        End If
        If primXML IsNot Nothing Then
            ' Person and Organization are read by the same element names whichever wrapper was
            ' found, since SaveContact writes both names into either wrapper.
            contact.Person = ReadText(primXML, "cntper", contact.Person)
            contact.Organization = ReadText(primXML, "cntorg", contact.Organization)
        End If

        contact.Position = ReadText(contactXML, "cntpos", contact.Position)
        ' Each cntaddr becomes a new ContactAddress, built with the contact and this instance, and
        ' is appended. Nothing here clears contact.Addresses first, so reading into a contact that
        ' already has addresses adds to them.
        For Each addrXML As Xml.XmlNode In contactXML.SelectNodes("cntaddr")
            Dim address As New ContactClasses.ContactAddress(contact, Me)
            address.AddressType = ReadText(addrXML, "addrtype", address.AddressType)
            ReadTextList(addrXML, "address", address.Addresses)
            address.City = ReadText(addrXML, "city", address.City)
            address.StateOrProvince = ReadText(addrXML, "state", address.StateOrProvince)
            address.PostalCode = ReadText(addrXML, "postal", address.PostalCode)
            address.Country = ReadText(addrXML, "country", address.Country)
            contact.Addresses.Add(address)
        Next
        ReadTextList(contactXML, "cntvoice", contact.VoiceTelephoneNumbers)
        ReadTextList(contactXML, "cnttdd", contact.TDDTTYNumbers)
        ReadTextList(contactXML, "cntfax", contact.FaxNumbers)
        ReadTextList(contactXML, "cntemail", contact.EmailAddresses)
        contact.HoursOfService = ReadText(contactXML, "hours", contact.HoursOfService)
        contact.ContactInstructions = ReadText(contactXML, "cntinst", contact.ContactInstructions)
    End Sub

    ''' <summary>
    ''' Fills the time period from a timeinfo node: sngdate gives one entry, rngdates two (begin
    ''' and end) and mdattim one per sngdate, the layouts SaveTimePeriod writes.
    ''' </summary>
    Private Sub PopulateTimePeriod(ByRef TimeXML As Xml.XmlNode, ByRef TimePeriod As TimePeriodClasses.TimePeriodInfo)
        ' SelectSingleNode with a bare name looks only at direct children. It therefore finds a
        ' sngdate directly under timeinfo, not the ones inside mdattim. A found sngdate always
        ' yields exactly one AddTimePeriod call, even when caldate or time is missing.
        Dim tmpXML As Xml.XmlNode = TimeXML.SelectSingleNode("sngdate")
        If tmpXML IsNot Nothing Then
            TimePeriod.TimePeriodType = TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.SingleDateTime
            TimePeriod.AddTimePeriod(ReadText(tmpXML, "caldate", ""), ReadText(tmpXML, "time", ""))
        End If

        ' A range always adds two entries, begin then end, even when some of its four children are
        ' missing, which keeps SaveTimePeriod's Count = 2 check satisfied. For example, rngdates
        ' with only begdate adds one entry holding that date, then a second entry built from the
        ' two absent end elements.
        tmpXML = TimeXML.SelectSingleNode("rngdates")
        If tmpXML IsNot Nothing Then
            TimePeriod.TimePeriodType = TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.RangeDateTime
            TimePeriod.AddTimePeriod(ReadText(tmpXML, "begdate", ""), ReadText(tmpXML, "begtime", ""))
            TimePeriod.AddTimePeriod(ReadText(tmpXML, "enddate", ""), ReadText(tmpXML, "endtime", ""))
        End If

        ' The three checks are independent. If a timeinfo held more than one layout, the type
        ' would end up as the last one found, and entries from each layout would be added in the
        ' order sngdate, rngdates, mdattim; nothing here clears TimePeriod's entries first.
        tmpXML = TimeXML.SelectSingleNode("mdattim")
        If tmpXML IsNot Nothing Then
            TimePeriod.TimePeriodType = TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.MultipleDateTimes
            ' One entry is added per sngdate child of mdattim, in document order. An mdattim with
            ' no sngdate sets the type but adds no entry, which SaveTimePeriod's Count > 0 check
            ' then writes back as an empty timeinfo.
            For Each dateXML As Xml.XmlNode In tmpXML.SelectNodes("sngdate")
                TimePeriod.AddTimePeriod(ReadText(dateXML, "caldate", ""), ReadText(dateXML, "time", ""))
            Next
        End If
    End Sub


End Class
End Namespace
