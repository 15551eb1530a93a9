' Maps distribution records and metadata reference information between the in-memory model and the
' FGDC-style XML tree held by MetadataMain. SaveDistribution writes one distinfo element per entry
' in _Distributions and hands each one to SaveStandardOrder, which walks the nested order, digital
' form, transfer option, offline/online transfer and computer contact lists. PopulateMetadataRef
' reads the first metainfo element into _Reference and sets its Loaded flag. SaveMetadataRef
' checks that flag and then calls the SaveRef* helpers in the same element order the populate step
' reads. Each repeated element is written with GetOrCreateNodes: one call with index -1 and the
' list count, then one call per index.
Imports System.Xml
Imports System.IO
Imports MapWinGIS
Imports mwOpenMetadataManager.FGDCMetadata.Shared


Namespace FGDCMetadata
Partial Public Class MetadataMain

#Region "Member Variables"

    ''' <summary>
    ''' Reference information holder class
    ''' </summary>
    Private _Reference As Reference

#End Region


#Region "Private Methods"

    ''' <summary>
    ''' Writes every standard order process of currDist under the distinfo node passed in. Most text
    ''' elements are written only when their source string is non-empty. An empty string skips the
    ''' element: it is not fetched, created or cleared. The nesting goes stdorder, then digform,
    ''' then digtinfo/digtopt, then offoptn/onlinopt, then computer.
    ''' </summary>
    Private Sub SaveStandardOrder(ByRef node As XmlNode, ByRef currDist As Distribution)

        Dim currStdOrderNode As XmlNode ' current standard order node
        Dim currStdOrderProcNode As XmlNode ' current standard order process node
        ' i walks order processes, j digital orders and k transfer options. l is reused for the
        ' offline loop and then the online loop. m is reused for densities, recording formats and
        ' computer contacts. The innermost lists use a loop-local n instead.
        Dim i As Integer ' counter
        Dim j As Integer ' counter
        Dim k As Integer ' counter
        Dim l As Integer ' counter
        Dim m As Integer ' counter
        Dim currDigPath As XmlNode ' current digital path node
        Dim currDigTransInfo As XmlNode ' current digital transfer information node
        Dim currDigTransOptions As XmlNode ' current digital transfer options node
        Dim currOffTransNode As XmlNode ' current offline transfer node
        Dim currOnTransNode As XmlNode ' current online transfer node
        Dim offtrans As DistributionClasses.OfflineTransfer
        Dim ontrans As DistributionClasses.OnlineTransfer
        Dim currReccap As XmlNode ' current record capacity node
        Dim currCompNode As XmlNode ' current computer contacte node
        Dim currDialInst As XmlNode ' current dial-up instruction node

        ' Standard order
        Me.GetOrCreateNodes(node, "stdorder", -1, currDist.StandardOrderProcess.Count)
        ' Each list follows the same pattern. The -1 call with the count comes first, then the
        ' loop fetches the node at each index. For example, two order processes give calls with
        ' -1, 0 and 1, all with count 2.
        For i = 0 To currDist.StandardOrderProcess.Count - 1
            currStdOrderNode = Me.GetOrCreateNodes(node, "stdorder", i, currDist.StandardOrderProcess.Count)

            ' fees
            If currDist.StandardOrderProcess(i).Fees <> "" Then
                Dim currFees As XmlNode
                currFees = Me.GetOrCreateNode(currStdOrderNode, "fees")
                currFees.InnerText = currDist.StandardOrderProcess(i).Fees
            End If

            ' ordering
            If currDist.StandardOrderProcess(i).OrderingInstructions <> "" Then
                Dim currOrder As XmlNode
                currOrder = Me.GetOrCreateNode(currStdOrderNode, "ordering")
                currOrder.InnerText = currDist.StandardOrderProcess(i).OrderingInstructions
            End If

            ' turnaround
            If currDist.StandardOrderProcess(i).Turnaround <> "" Then
                Dim currTurn As XmlNode
                currTurn = Me.GetOrCreateNode(currStdOrderNode, "turnarnd")
                currTurn.InnerText = currDist.StandardOrderProcess(i).Turnaround
            End If

            ' Non-digital order
            If currDist.StandardOrderProcess(i).ProcessType = DistributionClasses.OrderProcessType.NonDigital Then
                ' ProcessType chooses between a single nondig text element and a list of digform
                ' elements. A process type that is neither NonDigital nor Digital writes neither
                ' element. NonDigital with empty text also writes nothing here.
                If currDist.StandardOrderProcess(i).NonDigitalOrder <> "" Then
                    Dim nondig As XmlNode
                    nondig = Me.GetOrCreateNode(currStdOrderNode, "nondig")
                    nondig.InnerText = currDist.StandardOrderProcess(i).NonDigitalOrder
                End If
            ElseIf currDist.StandardOrderProcess(i).ProcessType = DistributionClasses.OrderProcessType.Digital Then
                ' Digital order
                Me.GetOrCreateNodes(currStdOrderNode, "digform", -1, currDist.StandardOrderProcess(i).DigitalOrders.Count)
                ' One digform per digital order. Each holds an optional digtinfo followed by its
                ' transfer options.
                For j = 0 To currDist.StandardOrderProcess(i).DigitalOrders.Count - 1
                    currDigPath = Me.GetOrCreateNodes(currStdOrderNode, "digform", j, currDist.StandardOrderProcess(i).DigitalOrders.Count)

                    ' Digital transfer information
                    If currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FormatName <> "" Then
                        ' The whole digtinfo block hangs on FormatName. When FormatName is empty,
                        ' version, specification, content, decompression and size are not written,
                        ' even if they hold text.
                        currDigTransInfo = Me.GetOrCreateNode(currDigPath, "digtinfo")

                        ' format name
                        Me.GetOrCreateNode(currDigTransInfo, "formname").InnerText = currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FormatName

                        ' format version
                        If currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FormatVersionType <> DistributionClasses.FormatVersionType.Unknown Then
                            ' The same FormatVersion string goes to formverd or formvern depending
                            ' on FormatVersionType. For example, VersionNumber with "2" writes
                            ' formvern containing 2. Unknown, or any other type, writes neither
                            ' element.
                            If currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FormatVersionType = DistributionClasses.FormatVersionType.VersionDate Then
                                Me.GetOrCreateNode(currDigTransInfo, "formverd").InnerText = currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FormatVersion
                            ElseIf currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FormatVersionType = DistributionClasses.FormatVersionType.VersionNumber Then
                                Me.GetOrCreateNode(currDigTransInfo, "formvern").InnerText = currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FormatVersion
                            End If
                        End If

                        ' form specification
                        If currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FormatSpecification <> "" Then
                            Me.GetOrCreateNode(currDigTransInfo, "formspec").InnerText = currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FormatSpecification
                        End If

                        ' format information content
                        If currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FormatInformationContent <> "" Then
                            Me.GetOrCreateNode(currDigTransInfo, "formcont").InnerText = currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FormatInformationContent
                        End If

                        ' file decompression technique
                        If currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FileDecompressionTechnique <> "" Then
                            Me.GetOrCreateNode(currDigTransInfo, "filedec").InnerText = currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FileDecompressionTechnique
                        End If

                        ' file transfer size
                        If currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FileTransferSize <> "" Then
                            Me.GetOrCreateNode(currDigTransInfo, "transize").InnerText = currDist.StandardOrderProcess(i).DigitalOrders(j).TransferInformation.FileTransferSize
                        End If
                    End If

                    ' Digital transfer options
                    Me.GetOrCreateNodes(currDigPath, "digtopt", -1, currDist.StandardOrderProcess(i).DigitalOrders(j).TransferOptions.Count)
                    ' The -1 call counts every transfer option. Inside the loop, an option with no
                    ' offline and no online entries is skipped, so nothing inside it is fetched or
                    ' filled. Because of Or rather than OrElse, both counts are always evaluated.
                    For k = 0 To currDist.StandardOrderProcess(i).DigitalOrders(j).TransferOptions.Count - 1
                        If currDist.StandardOrderProcess(i).DigitalOrders(j).TransferOptions(k).OfflineTransfer.Count > 0 Or _
                           currDist.StandardOrderProcess(i).DigitalOrders(j).TransferOptions(k).OnlineTransfer.Count > 0 Then

                            ' Offline and online options are nested in the <digtopt> node
                            currDigTransOptions = Me.GetOrCreateNodes(currDigPath, "digtopt", k, currDist.StandardOrderProcess(i).DigitalOrders(j).TransferOptions.Count)

                            ' Offline transfer options
                            Me.GetOrCreateNodes(currDigTransOptions, "offoptn", -1, currDist.StandardOrderProcess(i).DigitalOrders(j).TransferOptions(k).OfflineTransfer.Count)
                            ' Offline entries are written before online ones inside the same
                            ' digtopt. offtrans caches the entry to shorten the property paths
                            ' below.
                            For l = 0 To currDist.StandardOrderProcess(i).DigitalOrders(j).TransferOptions(k).OfflineTransfer.Count - 1
                                offtrans = currDist.StandardOrderProcess(i).DigitalOrders(j).TransferOptions(k).OfflineTransfer(l)
                                currOffTransNode = Me.GetOrCreateNodes(currDigTransOptions, "offoptn", l, currDist.StandardOrderProcess(i).DigitalOrders(j).TransferOptions(k).OfflineTransfer.Count)

                                ' offline media
                                If offtrans.OfflineMedia <> "" Then
                                    Me.GetOrCreateNode(currOffTransNode, "offmedia").InnerText = offtrans.OfflineMedia
                                End If

                                ' recording capacity
                                If offtrans.RecordingCapacity.RecordingDensityUnits <> "" Then
                                    ' reccap is written only when density units are present. The
                                    ' density list lives inside it, so densities without units are
                                    ' not saved. For example, units "cpi" with densities "1600"
                                    ' and "6250" writes recdenu followed by two recden elements.
                                    currReccap = Me.GetOrCreateNode(currOffTransNode, "reccap")
                                    Me.GetOrCreateNode(currReccap, "recdenu").InnerText = offtrans.RecordingCapacity.RecordingDensityUnits
                                    Me.GetOrCreateNodes(currReccap, "recden", -1, offtrans.RecordingCapacity.RecordingDensities.Count)
                                    For m = 0 To offtrans.RecordingCapacity.RecordingDensities.Count - 1
                                        Me.GetOrCreateNodes(currReccap, "recden", m, offtrans.RecordingCapacity.RecordingDensities.Count).InnerText = offtrans.RecordingCapacity.RecordingDensities(m)
                                    Next m
                                End If

                                ' recording format
                                Me.GetOrCreateNodes(currOffTransNode, "recfmt", -1, offtrans.RecordingFormats.Count)
                                ' Recording formats are written whether or not reccap was written.
                                ' Each string becomes its own recfmt element.
                                For m = 0 To offtrans.RecordingFormats.Count - 1
                                    Me.GetOrCreateNodes(currOffTransNode, "recfmt", m, offtrans.RecordingFormats.Count).InnerText = offtrans.RecordingFormats(m)
                                Next m

                                ' compatibility information
                                If offtrans.CompatibilityInfo <> "" Then
                                    Me.GetOrCreateNode(currOffTransNode, "compat").InnerText = offtrans.CompatibilityInfo
                                End If
                            Next l

                            ' online transfer options
                            Me.GetOrCreateNodes(currDigTransOptions, "onlinopt", -1, currDist.StandardOrderProcess(i).DigitalOrders(j).TransferOptions(k).OnlineTransfer.Count)
                            ' Online transfer options use the same index variable l, now over the
                            ' OnlineTransfer list. ontrans caches the current entry.
                            For l = 0 To currDist.StandardOrderProcess(i).DigitalOrders(j).TransferOptions(k).OnlineTransfer.Count - 1
                                ontrans = currDist.StandardOrderProcess(i).DigitalOrders(j).TransferOptions(k).OnlineTransfer(l)
                                currOnTransNode = Me.GetOrCreateNodes(currDigTransOptions, "onlinopt", l, currDist.StandardOrderProcess(i).DigitalOrders(j).TransferOptions(k).OnlineTransfer.Count)

                                ' access instructions
                                If ontrans.AccessInstructions <> "" Then
                                    Me.GetOrCreateNode(currOnTransNode, "accinstr").InnerText = ontrans.AccessInstructions
                                End If

                                ' online computer and operating system
                                If ontrans.OnlineComputerAndOperatingSystem <> "" Then
                                    Me.GetOrCreateNode(currOnTransNode, "oncomp").InnerText = ontrans.OnlineComputerAndOperatingSystem
                                End If

                                ' computer contacts
                                Me.GetOrCreateNodes(currOnTransNode, "computer", -1, ontrans.ComputerContacts.Count)
                                For m = 0 To ontrans.ComputerContacts.Count - 1
                                    ' Contacts whose type is Unknown are skipped: no computer node
                                    ' is fetched for that index m. The -1 call above still
                                    ' received the full contact count.
                                    If ontrans.ComputerContacts(m).ContactType <> DistributionClasses.ComputerContactType.Unknown Then
                                        currCompNode = Me.GetOrCreateNodes(currOnTransNode, "computer", m, ontrans.ComputerContacts.Count)

                                        ' A NetworkAddress contact writes one networka wrapper
                                        ' holding one networkr per address string. The list goes
                                        ' through the same -1-then-index pattern inside the
                                        ' wrapper.
                                        If ontrans.ComputerContacts(m).ContactType = DistributionClasses.ComputerContactType.NetworkAddress Then
                                            Dim currNetNode As XmlNode = Me.GetOrCreateNode(currCompNode, "networka")
                                            Me.GetOrCreateNodes(currNetNode, "networkr", -1, ontrans.ComputerContacts(m).NetworkAddresses.Count)
                                            For n As Integer = 0 To ontrans.ComputerContacts(m).NetworkAddresses.Count - 1
                                                Me.GetOrCreateNodes(currNetNode, "networkr", n, ontrans.ComputerContacts(m).NetworkAddresses.Count).InnerText = ontrans.ComputerContacts(m).NetworkAddresses(n)
                                            Next n
                                        ElseIf ontrans.ComputerContacts(m).ContactType = DistributionClasses.ComputerContactType.DialupInstructions Then
                                            ' A DialupInstructions contact writes dialinst. Its
                                            ' six optional scalar fields are each skipped when
                                            ' empty, and its two list fields are written after
                                            ' them.
                                            currDialInst = Me.GetOrCreateNode(currCompNode, "dialinst")

                                            ' lowest bits per second
                                            If ontrans.ComputerContacts(m).DialupInstructions.LowestBPS <> "" Then
                                                Me.GetOrCreateNode(currDialInst, "lowbps").InnerText = ontrans.ComputerContacts(m).DialupInstructions.LowestBPS
                                            End If

                                            ' highest bits per second
                                            If ontrans.ComputerContacts(m).DialupInstructions.HighestBPS <> "" Then
                                                Me.GetOrCreateNode(currDialInst, "highbps").InnerText = ontrans.ComputerContacts(m).DialupInstructions.HighestBPS
                                            End If

                                            ' number of data bits
                                            If ontrans.ComputerContacts(m).DialupInstructions.NumDatabits <> "" Then
                                                Me.GetOrCreateNode(currDialInst, "numdata").InnerText = ontrans.ComputerContacts(m).DialupInstructions.NumDatabits
                                            End If

                                            ' number of stop bits
                                            If ontrans.ComputerContacts(m).DialupInstructions.StopBits <> "" Then
                                                Me.GetOrCreateNode(currDialInst, "numstop").InnerText = ontrans.ComputerContacts(m).DialupInstructions.StopBits
                                            End If

                                            ' parity
                                            If ontrans.ComputerContacts(m).DialupInstructions.Parity <> "" Then
                                                Me.GetOrCreateNode(currDialInst, "parity").InnerText = ontrans.ComputerContacts(m).DialupInstructions.Parity
                                            End If

                                            ' compression supoort
                                            If ontrans.ComputerContacts(m).DialupInstructions.CompressionSupport <> "" Then
                                                Me.GetOrCreateNode(currDialInst, "compress").InnerText = ontrans.ComputerContacts(m).DialupInstructions.CompressionSupport
                                            End If

                                            ' dialup telephone number
                                            Me.GetOrCreateNodes(currDialInst, "dialtel", -1, ontrans.ComputerContacts(m).DialupInstructions.DialupTelephoneNumbers.Count)
                                            ' Each telephone number becomes a dialtel element and,
                                            ' below, each filename becomes a dialfile element. A
                                            ' list with zero entries still gets the -1 call, with
                                            ' count 0.
                                            For n As Integer = 0 To ontrans.ComputerContacts(m).DialupInstructions.DialupTelephoneNumbers.Count - 1
                                                Me.GetOrCreateNodes(currDialInst, "dialtel", n, ontrans.ComputerContacts(m).DialupInstructions.DialupTelephoneNumbers.Count).InnerText = ontrans.ComputerContacts(m).DialupInstructions.DialupTelephoneNumbers(n)
                                            Next n

                                            ' dialup filename
                                            Me.GetOrCreateNodes(currDialInst, "dialfile", -1, ontrans.ComputerContacts(m).DialupInstructions.DialupFilenames.Count)
                                            For n As Integer = 0 To ontrans.ComputerContacts(m).DialupInstructions.DialupFilenames.Count - 1
                                                Me.GetOrCreateNodes(currDialInst, "dialfile", n, ontrans.ComputerContacts(m).DialupInstructions.DialupFilenames.Count).InnerText = ontrans.ComputerContacts(m).DialupInstructions.DialupFilenames(n)
                                            Next n
                                        End If
                                    End If
                                Next m
                            Next l
                        End If
                    Next k
                Next j
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Writes one distinfo per distribution, in the element order the Populate routines read.
    ''' </summary>
    Private Sub SaveDistribution(ByRef root As XmlNode)
        ' The -1 call with the distribution count precedes the per-index fetches, matching the
        ' list pattern used in SaveStandardOrder.
        GetOrCreateNodes(root, "distinfo", -1, _Distributions.Count)
        For i As Integer = 0 To _Distributions.Count - 1
            Dim distXML As XmlNode = GetOrCreateNodes(root, "distinfo", i, _Distributions.Count)
            With _Distributions(i)
                ' The distributor contact is written only when a person or an organization name is
                ' present. Otherwise no distrib element is fetched.
                If .Distributor.Person <> "" Or .Distributor.Organization <> "" Then
                    SaveContact(GetOrCreateNode(distXML, "distrib"), .Distributor)
                End If
                SaveText(distXML, "resdesc", .ResourceDescription)
                SaveText(distXML, "distliab", .DistributionLiability)
                ' The standard order processes are written into the same distinfo between distliab
                ' and custom. That keeps the sequence distrib, resdesc, distliab, stdorder,
                ' custom, techpreq, availabl.
                SaveStandardOrder(distXML, _Distributions(i))
                SaveText(distXML, "custom", .CustomOrderProcess)
                SaveText(distXML, "techpreq", .TechnicalPrerequisites)
                ' An Unknown time period type skips availabl entirely. Any other type is passed to
                ' SaveTimePeriod with a fetched-or-created availabl node.
                If .AvailableTimePeriod.TimePeriodType <> TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.Unknown Then
                    SaveTimePeriod(GetOrCreateNode(distXML, "availabl"), .AvailableTimePeriod)
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Fills _Reference from the first metainfo, the elements SaveMetadataRef writes.
    ''' </summary>
    Private Sub PopulateMetadataRef()
        ' The XPath //metainfo searches the whole document at any depth and returns the first
        ' match in document order. Any later metainfo elements are ignored.
        Dim metaXML As XmlNode = _XML.SelectSingleNode("//metainfo")
        ' With no metainfo, the method returns before touching Loaded. Loaded is then whatever it
        ' was before, and SaveMetadataRef decides from that value alone.
        If metaXML Is Nothing Then Exit Sub

        ' Loaded is set as soon as a metainfo exists, before any child is read. A metainfo with no
        ' children still makes SaveMetadataRef write a metainfo element.
        _Reference.Loaded = True
        ' Each scalar read passes the field's current value as the third argument to ReadText and
        ' stores the result back in the same field.
        _Reference.MetadataDate = ReadText(metaXML, "metd", _Reference.MetadataDate)
        _Reference.ReviewDate = ReadText(metaXML, "metrd", _Reference.ReviewDate)
        _Reference.FutureReviewDate = ReadText(metaXML, "metfrd", _Reference.FutureReviewDate)
        ' The contact is read from metc/cntinfo. On save, SaveRefContact hands the metc node
        ' itself to SaveContact.
        Dim cntXML As XmlNode = metaXML.SelectSingleNode("metc/cntinfo")
        If cntXML IsNot Nothing Then PopulateContact(cntXML, _Reference.Contact)
        _Reference.StandardName = ReadText(metaXML, "metstdn", _Reference.StandardName)
        _Reference.StandardVersion = ReadText(metaXML, "metstdv", _Reference.StandardVersion)
        _Reference.TimeConvention = ReadText(metaXML, "mettc", _Reference.TimeConvention)
        _Reference.AccessConstraints = ReadText(metaXML, "metac", _Reference.AccessConstraints)
        _Reference.UseConstraints = ReadText(metaXML, "metuc", _Reference.UseConstraints)
        ' The security paths are relative to metainfo and all sit under a single metsi element.
        With _Reference.SecurityInformation
            .ClassificationSystem = ReadText(metaXML, "metsi/metscs", .ClassificationSystem)
            .Classification = ReadText(metaXML, "metsi/metsc", .Classification)
            .HandlingDescription = ReadText(metaXML, "metsi/metshd", .HandlingDescription)
        End With
        ' Each metextns child becomes one new Extension, built with _Reference and this
        ' MetadataMain and then appended. Nothing clears Extensions first, so a second call
        ' appends the same extensions again.
        For Each extXML As XmlNode In metaXML.SelectNodes("metextns")
            Dim currExt As New ReferenceClasses.Extension(_Reference, Me)
            ReadTextList(extXML, "onlink", currExt.OnlineLinkages)
            currExt.ProfileName = ReadText(extXML, "metprof", currExt.ProfileName)
            _Reference.Extensions.Add(currExt)
        Next
    End Sub

    Private Sub SaveMetadataRef(ByRef root As XmlNode)
        Dim currRef As XmlNode

        ' Only write out the element if we have data to save (i.e. if the user
        ' opened a new metadata file or an existing file with the <metainfo></metainfo> 
        ' element.
        If _Reference.Loaded Then
            ' Only one metainfo is used; all the helpers below write into this node.
            currRef = Me.GetOrCreateNode(root, "metainfo")

            If currRef IsNot Nothing Then
                ' The helpers run in the order metd, metrd, metfrd, metc, metstdn, metstdv, mettc,
                ' metac, metuc, metsi, extensions. This matches the order PopulateMetadataRef
                ' reads them.
                SaveRefDate(currRef)
                SaveRefReviewDate(currRef)
                SaveRefFutureReviewDate(currRef)
                SaveRefContact(currRef)
                SaveRefStandardName(currRef)
                SaveRefStandardVersion(currRef)
                SaveRefTimeConvention(currRef)
                SaveRefAccessConstraints(currRef)
                SaveRefUseConstraints(currRef)
                SaveRefSecurity(currRef)
                SaveRefExtensions(currRef)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each SaveRef* helper writes its element only for non-empty text. The node parameter is ByRef
    ''' but is never reassigned in these helpers.
    ''' </summary>
    Private Sub SaveRefDate(ByRef node As XmlNode)
        If _Reference.MetadataDate <> "" Then
            GetOrCreateNode(node, "metd").InnerText = _Reference.MetadataDate
        End If
    End Sub
    Private Sub SaveRefReviewDate(ByRef node As XmlNode)
        If _Reference.ReviewDate <> "" Then
            GetOrCreateNode(node, "metrd").InnerText = _Reference.ReviewDate
        End If
    End Sub
    Private Sub SaveRefFutureReviewDate(ByRef node As XmlNode)
        If _Reference.FutureReviewDate <> "" Then
            GetOrCreateNode(node, "metfrd").InnerText = _Reference.FutureReviewDate
        End If
    End Sub
    ''' <summary>
    ''' Not binds looser than = here, so the test reads as "person is non-empty, or organization is
    ''' non-empty". This is the same rule SaveDistribution uses for the distributor.
    ''' </summary>
    Private Sub SaveRefContact(ByRef node As XmlNode)
        If Not _Reference.Contact.Person = "" Or Not _Reference.Contact.Organization = "" Then
            SaveContact(GetOrCreateNode(node, "metc"), _Reference.Contact)
        End If
    End Sub
    Private Sub SaveRefStandardName(ByRef node As XmlNode)
        If _Reference.StandardName <> "" Then
            GetOrCreateNode(node, "metstdn").InnerText = _Reference.StandardName
        End If
    End Sub
    Private Sub SaveRefStandardVersion(ByRef node As XmlNode)
        If _Reference.StandardVersion <> "" Then
            GetOrCreateNode(node, "metstdv").InnerText = _Reference.StandardVersion
        End If
    End Sub
    Private Sub SaveRefTimeConvention(ByRef node As XmlNode)
        If _Reference.TimeConvention <> "" Then
            GetOrCreateNode(node, "mettc").InnerText = _Reference.TimeConvention
        End If
    End Sub
    Private Sub SaveRefAccessConstraints(ByRef node As XmlNode)
        If _Reference.AccessConstraints <> "" Then
            GetOrCreateNode(node, "metac").InnerText = _Reference.AccessConstraints
        End If
    End Sub
    ''' <summary>
    ''' Use constraints are the last scalar field written before SaveRefSecurity and
    ''' SaveRefExtensions run.
    ''' </summary>
    Private Sub SaveRefUseConstraints(ByRef node As XmlNode)
        If _Reference.UseConstraints <> "" Then
            GetOrCreateNode(node, "metuc").InnerText = _Reference.UseConstraints
        End If
    End Sub

#End Region

End Class
End Namespace
