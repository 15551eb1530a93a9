' Edits a list of digital order records in a dialog while working on a deep copy, so the caller's
' list changes only when OK is clicked. Setting Digitals copies the caller's list into a working
' list. Each item selector then drives a chain of Load procedures. Each procedure fills one level
' of the nested data (order, offline and online transfer, computer contact, network address,
' dial-up number and filename) and then calls the loaders for the levels below. Event handlers
' write every edit straight into the working copy, at the indexes the selectors currently show,
' and set a changed flag. Navigation handlers save and restore that flag, so refilling controls
' does not count as an edit.
Imports mwOpenMetadataManager.FGDCMetadata.DistributionClasses

Public Class frmDigitalStandardOrder

#Region "Member variables"
    ''' <summary>
    ''' Holds the caller's own List object, not a copy, so when btnOK_Click clears and refills it
    ''' the caller sees the edited data through the reference it already has.
    ''' </summary>
    Private _RealDigitals As List(Of DigitalOrder) 'Not to be touched. This collection will hold the original values that can later be copied to when the ok button is called
    ''' <summary>
    ''' Working copy that every handler edits. It is indexed by
    ''' itmslctrCurrDigitalOrder.SelectedIndex, so its Count has to stay equal to that selector's
    ''' Maximum.
    ''' </summary>
    Private _Digitals As List(Of DigitalOrder)
    ''' <summary>
    ''' Read only when DigitalOrder objects are constructed (in CopyDigitals and the add handler),
    ''' so it has to be assigned before Digitals for the copies to get the right owner.
    ''' </summary>
    Private _DigitalsParent As StandardOrderProcess ' what is going to be passed to the digital objects as the owner of the digital object
    ''' <summary>
    ''' Passed as the second constructor argument to every metadata object built here. Like
    ''' _DigitalsParent, it is read at construction time, so Base must be set before Digitals.
    ''' </summary>
    Private _Root As FGDCMetadata.MetadataMain
    ''' <summary>
    ''' Set to True by every handler that writes to the working copy. It is reset to False only in
    ''' the Digitals setter, and it is saved and restored around selection-only reloads.
    ''' </summary>
    Private _HasChanged As Boolean
#End Region

#Region "Properties"
    ''' <summary>
    ''' Expected call order is DigitalsParent, then Base, then Digitals, because the setter copies
    ''' immediately using whatever owner and root are held at that moment. The getter returns the
    ''' working copy, not the caller's list, so reads before OK see unsaved edits.
    ''' </summary>
    Public Property Digitals() As List(Of DigitalOrder)
        Get
            Return _Digitals
        End Get
        Set(ByVal value As List(Of DigitalOrder))
            ' The caller's reference is kept so that OK can write back into it. The working list
            ' below is a separate new List, which is what lets CopyDigitals clear one without
            ' emptying the other.
            _RealDigitals = value
            _Digitals = New List(Of DigitalOrder)
            ' Builds fresh objects rather than sharing the caller's. For example, a caller list of
            ' 3 orders yields 3 new DigitalOrder objects owned by _DigitalsParent, and editing
            ' them leaves the caller's 3 untouched until OK.
            CopyDigitals(value, _Digitals)
            ' With 3 orders the selector's Maximum is 3, and its SelectedIndex then indexes
            ' _Digitals directly. With 0 orders, LoadDistDigital takes its disabled branch.
            itmslctrCurrDigitalOrder.Maximum = _Digitals.Count
            LoadDistDigital()
            ' Cleared after loading for two reasons. Assigning control Text in LoadDistDigital
            ' raises TextChanged handlers that set the flag, and LoadDistDigital may add an empty
            ' TransferOption. Neither should count as a user edit.
            _HasChanged = False
        End Set
    End Property

    ''' <summary>
    ''' Owner handed to each DigitalOrder built by CopyDigitals and by the order add handler.
    ''' Changing it later does not affect orders that were already constructed.
    ''' </summary>
    Public Property DigitalsParent() As StandardOrderProcess
        Get
            Return _DigitalsParent
        End Get
        Set(ByVal value As StandardOrderProcess)
            _DigitalsParent = value
        End Set
    End Property

    ''' <summary>
    ''' Root metadata object passed to every constructor in this form. It is only stored here and is
    ''' used the next time objects are built.
    ''' </summary>
    Public Property Base() As FGDCMetadata.MetadataMain
        Get
            Return _Root
        End Get
        Set(ByVal value As FGDCMetadata.MetadataMain)
            _Root = value
        End Set
    End Property

    ''' <summary>
    ''' Lets the caller decide whether anything was edited. It reports edits to the working copy
    ''' whether or not OK was clicked.
    ''' </summary>
    Public ReadOnly Property HasChanged() As Boolean
        Get
            Return _HasChanged
        End Get
    End Property
#End Region

#Region "Private procedures"
    ''' <summary>
    ''' Rebuilds DigitalsOutput level by level from DigitalsSource. Each new object gets the new
    ''' enclosing object as its owner and _Root as its root, so the copy's ownership chain never
    ''' points back into the source. For example, a source order with 1 transfer option holding 2
    ''' offline and 1 online transfer yields a new order with the same counts and the same field
    ''' values.
    ''' </summary>
    Private Sub CopyDigitals(ByRef DigitalsSource As List(Of DigitalOrder), ByRef DigitalsOutput As List(Of DigitalOrder))
        ' Clearing first makes the output a full replacement rather than an append. Source and
        ' output must be different lists, or this would empty the source before the loop reads it.
        ' Both callers pass _Digitals, which is only ever created as a new List, together with the
        ' caller's list.
        DigitalsOutput.Clear()
        'Now fill it with information
        For curDigital As Integer = 0 To DigitalsSource.Count - 1
            ' Every copied order takes the form's _DigitalsParent and _Root rather than the source
            ' order's owner. The constructor has to create TransferInformation, because its fields
            ' are written right away.
            Dim curNewDigitals As New DigitalOrder(_DigitalsParent, _Root)
            'First the transfer information
            curNewDigitals.TransferInformation.FileDecompressionTechnique = DigitalsSource.Item(curDigital).TransferInformation.FileDecompressionTechnique
            curNewDigitals.TransferInformation.FileTransferSize = DigitalsSource.Item(curDigital).TransferInformation.FileTransferSize
            curNewDigitals.TransferInformation.FormatInformationContent = DigitalsSource.Item(curDigital).TransferInformation.FormatInformationContent
            curNewDigitals.TransferInformation.FormatName = DigitalsSource.Item(curDigital).TransferInformation.FormatName
            curNewDigitals.TransferInformation.FormatSpecification = DigitalsSource.Item(curDigital).TransferInformation.FormatSpecification
            curNewDigitals.TransferInformation.FormatVersion = DigitalsSource.Item(curDigital).TransferInformation.FormatVersion
            curNewDigitals.TransferInformation.FormatVersionType = DigitalsSource.Item(curDigital).TransferInformation.FormatVersionType

            'Then the transfer options
            For curTransferOption As Integer = 0 To DigitalsSource(curDigital).TransferOptions.Count - 1
                ' The new option is owned by the new order, so nested objects built below hang off
                ' the copy, not the source.
                Dim curNewTransferOption As New TransferOption(curNewDigitals, _Root)
                'First offline transfers
                For curOffTrans As Integer = 0 To DigitalsSource(curDigital).TransferOptions(curTransferOption).OfflineTransfer.Count - 1
                    ' Owned by the new transfer option. Its RecordingCapacity and RecordingFormats
                    ' must already exist after construction, because the loops below add into
                    ' them.
                    Dim curNewOffTrans As New OfflineTransfer(curNewTransferOption, _Root)
                    curNewOffTrans.CompatibilityInfo = DigitalsSource(curDigital).TransferOptions(curTransferOption).OfflineTransfer(curOffTrans).CompatibilityInfo
                    curNewOffTrans.OfflineMedia = DigitalsSource(curDigital).TransferOptions(curTransferOption).OfflineTransfer(curOffTrans).OfflineMedia
                    ' Densities and formats are copied element by element into the lists the new
                    ' OfflineTransfer already holds. Each element is added as it is and is not
                    ' rebuilt.
                    For curRecDensities As Integer = 0 To DigitalsSource(curDigital).TransferOptions(curTransferOption).OfflineTransfer(curOffTrans).RecordingCapacity.RecordingDensities.Count - 1
                        curNewOffTrans.RecordingCapacity.RecordingDensities.Add(DigitalsSource(curDigital).TransferOptions(curTransferOption).OfflineTransfer(curOffTrans).RecordingCapacity.RecordingDensities(curRecDensities))
                    Next
                    curNewOffTrans.RecordingCapacity.RecordingDensityUnits = DigitalsSource(curDigital).TransferOptions(curTransferOption).OfflineTransfer(curOffTrans).RecordingCapacity.RecordingDensityUnits
                    For curRecFormat As Integer = 0 To DigitalsSource(curDigital).TransferOptions(curTransferOption).OfflineTransfer(curOffTrans).RecordingFormats.Count - 1
                        curNewOffTrans.RecordingFormats.Add(DigitalsSource(curDigital).TransferOptions(curTransferOption).OfflineTransfer(curOffTrans).RecordingFormats(curRecFormat))
                    Next
                    ' Added to the new option only after all its fields and lists are filled, so
                    ' the option's list contains only complete copies.
                    curNewTransferOption.OfflineTransfer.Add(curNewOffTrans)
                Next
                'Then online transfers
                For curOffOnlineTrans As Integer = 0 To DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer.Count - 1
                    Dim curNewOnTrans As New OnlineTransfer(curNewTransferOption, _Root)
                    curNewOnTrans.AccessInstructions = DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).AccessInstructions
                    curNewOnTrans.OnlineComputerAndOperatingSystem = DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).OnlineComputerAndOperatingSystem
                    For curComputerContactInfo As Integer = 0 To DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts.Count - 1
                        ' Each contact copy is owned by the new online transfer. Its
                        ' DialupInstructions object must exist after construction, because its
                        ' fields are set right away.
                        Dim curNewCCI As New ComputerContactInfo(curNewOnTrans, _Root)
                        curNewCCI.ContactType = DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts(curComputerContactInfo).ContactType
                        ' All dial-up fields and the network addresses are copied whatever
                        ' ContactType says, so data for both contact kinds passes through the copy
                        ' unchanged.
                        curNewCCI.DialupInstructions.CompressionSupport = DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts(curComputerContactInfo).DialupInstructions.CompressionSupport
                        curNewCCI.DialupInstructions.HighestBPS = DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts(curComputerContactInfo).DialupInstructions.HighestBPS
                        curNewCCI.DialupInstructions.LowestBPS = DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts(curComputerContactInfo).DialupInstructions.LowestBPS
                        curNewCCI.DialupInstructions.NumDatabits = DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts(curComputerContactInfo).DialupInstructions.NumDatabits
                        curNewCCI.DialupInstructions.Parity = DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts(curComputerContactInfo).DialupInstructions.Parity
                        curNewCCI.DialupInstructions.StopBits = DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts(curComputerContactInfo).DialupInstructions.StopBits
                        For curDialupFile As Integer = 0 To DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts(curComputerContactInfo).DialupInstructions.DialupFilenames.Count - 1
                            curNewCCI.DialupInstructions.DialupFilenames.Add(DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts(curComputerContactInfo).DialupInstructions.DialupFilenames(curDialupFile))
                        Next
                        For curDialupNum As Integer = 0 To DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts(curComputerContactInfo).DialupInstructions.DialupTelephoneNumbers.Count - 1
                            curNewCCI.DialupInstructions.DialupTelephoneNumbers.Add(DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts(curComputerContactInfo).DialupInstructions.DialupTelephoneNumbers(curDialupNum))
                        Next
                        ' Network addresses are copied in order, so index n in the copy matches
                        ' index n in the source for the address selector.
                        For curNetAddress As Integer = 0 To DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts(curComputerContactInfo).NetworkAddresses.Count - 1
                            curNewCCI.NetworkAddresses.Add(DigitalsSource(curDigital).TransferOptions(curTransferOption).OnlineTransfer(curOffOnlineTrans).ComputerContacts(curComputerContactInfo).NetworkAddresses(curNetAddress))
                        Next
                        ' The contact is added only after its dial-up lists and addresses are
                        ' filled.
                        curNewOnTrans.ComputerContacts.Add(curNewCCI)
                    Next
                    curNewTransferOption.OnlineTransfer.Add(curNewOnTrans)
                Next
                ' The option is attached to the new order after both its offline and online lists
                ' are complete.
                curNewDigitals.TransferOptions.Add(curNewTransferOption)
            Next

            ' Orders are appended in source order, so index i in the output is the copy of index i
            ' in the source. The setter relies on this to size the order selector.
            DigitalsOutput.Add(curNewDigitals)
        Next
    End Sub

    ''' <summary>
    ''' Fills the order-level controls for the selected order and then cascades. It sets each child
    ''' selector's Maximum from the matching list count and calls that level's loader, which repeats
    ''' the pattern down to the leaf text boxes. Every other loader here is reached through this
    ''' chain or through a selector handler.
    ''' </summary>
    Private Sub LoadDistDigital()
        ' A Maximum of 0 means there are no orders. Every control is blanked and disabled, and
        ' SelectedIndex is not read, because it could not index an empty list.
        If itmslctrCurrDigitalOrder.Maximum = 0 Then
            cmbxDigitalFormatName.Text = ""
            cmbxDigitalFormatName.Enabled = False
            txtbxDigitalFormatVersion.Text = ""
            txtbxDigitalFormatVersion.Enabled = False
            ' Resets the radio pair to version number. The radio handlers listen to MouseClick, so
            ' this programmatic Checked write changes no order data.
            rdobtnDigitalFormatVersionNum.Checked = True
            rdobtnDigitalFormatVersionNum.Enabled = False
            rdobtnDigitalFormatVersionDate.Enabled = False
            txtbxDigitalFormatSpec.Text = ""
            txtbxDigitalFormatSpec.Enabled = False
            txtbxDigitalTransferSize.Text = ""
            txtbxDigitalTransferSize.Enabled = False
            txtbxDigitalInfoContent.Text = ""
            txtbxDigitalInfoContent.Enabled = False
            txtbxDigitalFileDecomTech.Text = ""
            txtbxDigitalFileDecomTech.Enabled = False
            ' The child selectors are zeroed before their loaders are called so that each loader
            ' takes its own empty branch. This is how one empty order list clears the whole tree
            ' of controls below it.
            itmslctrCurrOfflineTransfer.Maximum = 0
            itmslctrCurrOfflineTransfer.Enabled = False
            LoadDistDigitalOffline()
            itmslctrCurrOnlineTransfer.Maximum = 0
            itmslctrCurrOnlineTransfer.Enabled = False
            LoadDistDigitalOnline()
        Else
            cmbxDigitalFormatName.Enabled = True
            ' From here on, SelectedIndex must lie in 0 to Count-1 of _Digitals. Assigning Text
            ' raises the TextChanged handler, which writes the same value back and sets
            ' _HasChanged. Callers that only navigate restore the flag afterwards.
            cmbxDigitalFormatName.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatName
            txtbxDigitalFormatVersion.Enabled = True
            txtbxDigitalFormatVersion.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatVersion
            rdobtnDigitalFormatVersionNum.Enabled = True
            rdobtnDigitalFormatVersionDate.Enabled = True
            ' If FormatVersionType is neither VersionNumber nor VersionDate, neither radio is set
            ' here, and the radios keep the state left by the previous order.
            If _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatVersionType = FormatVersionType.VersionNumber Then
                rdobtnDigitalFormatVersionNum.Checked = True
            ElseIf _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatVersionType = FormatVersionType.VersionDate Then
                rdobtnDigitalFormatVersionDate.Checked = True
            End If
            txtbxDigitalFormatSpec.Enabled = True
            txtbxDigitalFormatSpec.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatSpecification
            txtbxDigitalTransferSize.Enabled = True
            ' FileTransferSize is assigned to Text and is written back from Text by its handler,
            ' so whatever the user types is stored as it stands.
            txtbxDigitalTransferSize.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FileTransferSize
            txtbxDigitalInfoContent.Enabled = True
            txtbxDigitalInfoContent.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatInformationContent
            txtbxDigitalFileDecomTech.Enabled = True
            txtbxDigitalFileDecomTech.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FileDecompressionTechnique

            ' Guarantees that TransferOptions(0) exists, because every loader and handler below
            ' addresses only index 0. This edits the working copy during a load. The Digitals
            ' setter clears the flag afterwards, but a later order selection restores the old
            ' flag, so the added option is not reported as a change.
            If _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions.Count = 0 Then
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions.Add(New TransferOption(_Digitals(itmslctrCurrDigitalOrder.SelectedIndex), _Root))
            End If
            ' The selector is enabled before its Maximum is set from the offline list of option 0.
            ' For example, 2 offline transfers give a Maximum of 2, and the loader then reads the
            ' entry at its SelectedIndex.
            itmslctrCurrOfflineTransfer.Enabled = True
            itmslctrCurrOfflineTransfer.Maximum = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer.Count
            LoadDistDigitalOffline()

            itmslctrCurrOnlineTransfer.Enabled = True
            ' The online selector is sized the same way from option 0 of the selected order.
            ' Offline and online are loaded independently, so one being empty does not disable the
            ' other.
            itmslctrCurrOnlineTransfer.Maximum = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer.Count
            LoadDistDigitalOnline()
        End If
    End Sub

    ''' <summary>
    ''' Fills the offline-transfer controls for the selected offline entry of option 0, then sizes
    ''' and loads the density and format selectors beneath it. It depends on
    ''' itmslctrCurrDigitalOrder.SelectedIndex already pointing at a valid order.
    ''' </summary>
    Private Sub LoadDistDigitalOffline()
        ' With no offline transfers, the two child selectors are zeroed before their loaders run,
        ' so those loaders blank their text boxes too.
        If itmslctrCurrOfflineTransfer.Maximum = 0 Then
            cmbxOfflineMedia.Text = ""
            cmbxOfflineMedia.Enabled = False
            itmslctrRecordingDensities.Maximum = 0
            itmslctrRecordingDensities.Enabled = False
            LoadDistDigitalOfflineRecDensities()
            txtbxRecordingDensityUnits.Text = ""
            txtbxRecordingDensityUnits.Enabled = False
            itmslctrRecordingFormats.Maximum = 0
            itmslctrRecordingFormats.Enabled = False
            LoadDistDigitalOfflineRecFormats()
            txtbxCompatibilityInformation.Text = ""
            txtbxCompatibilityInformation.Enabled = False
        Else
            cmbxOfflineMedia.Enabled = True
            ' The full index path is order at the order selector's SelectedIndex, option 0, then
            ' offline entry at this selector's SelectedIndex. Both indexes must be valid whenever
            ' Maximum is above 0.
            cmbxOfflineMedia.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).OfflineMedia
            itmslctrRecordingDensities.Enabled = True
            ' For example, 3 recorded densities give a Maximum of 3.
            ' LoadDistDigitalOfflineRecDensities then shows the density at the density selector's
            ' SelectedIndex.
            itmslctrRecordingDensities.Maximum = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).RecordingCapacity.RecordingDensities.Count
            LoadDistDigitalOfflineRecDensities()
            txtbxRecordingDensityUnits.Enabled = True
            txtbxRecordingDensityUnits.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).RecordingCapacity.RecordingDensityUnits
            itmslctrRecordingFormats.Enabled = True
            itmslctrRecordingFormats.Maximum = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).RecordingFormats.Count
            LoadDistDigitalOfflineRecFormats()
            txtbxCompatibilityInformation.Enabled = True
            txtbxCompatibilityInformation.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).CompatibilityInfo
        End If
    End Sub

    ''' <summary>
    ''' Leaf loader for one recording density. It reads three selector indexes (order, offline
    ''' entry, density) and relies on the caller having set this selector's Maximum first.
    ''' </summary>
    Private Sub LoadDistDigitalOfflineRecDensities()
        If itmslctrRecordingDensities.Maximum = 0 Then
            txtbxRecordingDensities.Text = ""
            txtbxRecordingDensities.Enabled = False
        Else
            txtbxRecordingDensities.Enabled = True
            txtbxRecordingDensities.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).RecordingCapacity.RecordingDensities(itmslctrRecordingDensities.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Leaf loader for one recording format. It uses the same three-index path as the density
    ''' loader, with the format selector as the last index.
    ''' </summary>
    Private Sub LoadDistDigitalOfflineRecFormats()
        If itmslctrRecordingFormats.Maximum = 0 Then
            cmbxRecordingFormats.Text = ""
            cmbxRecordingFormats.Enabled = False
        Else
            cmbxRecordingFormats.Enabled = True
            cmbxRecordingFormats.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).RecordingFormats(itmslctrRecordingFormats.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Fills the online-transfer fields for the selected online entry of option 0, then sizes the
    ''' contact selector from that entry's ComputerContacts and loads it.
    ''' </summary>
    Private Sub LoadDistDigitalOnline()
        If itmslctrCurrOnlineTransfer.Maximum = 0 Then
            txtbxAccessInstructions.Text = ""
            txtbxAccessInstructions.Enabled = False
            txtbxOnlineComputerOS.Text = ""
            txtbxOnlineComputerOS.Enabled = False
            ' Zeroing the contact selector makes LoadDistDigitalOnlineComputerContact take its
            ' empty branch, which also blanks the network address and dial-up controls.
            itmslctrCurrComputerContact.Maximum = 0
            itmslctrCurrComputerContact.Enabled = False
            LoadDistDigitalOnlineComputerContact()
        Else
            txtbxAccessInstructions.Enabled = True
            txtbxAccessInstructions.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).AccessInstructions
            txtbxOnlineComputerOS.Enabled = True
            txtbxOnlineComputerOS.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).OnlineComputerAndOperatingSystem
            itmslctrCurrComputerContact.Enabled = True
            itmslctrCurrComputerContact.Maximum = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts.Count
            LoadDistDigitalOnlineComputerContact()
        End If
    End Sub

    ''' <summary>
    ''' Shows the selected computer contact. ContactType picks which radio is checked and which of
    ''' the dial-up and network groups is visible. Both groups are still filled, so switching the
    ''' visible group shows current data.
    ''' </summary>
    Private Sub LoadDistDigitalOnlineComputerContact()
        If itmslctrCurrComputerContact.Maximum = 0 Then
            ' Programmatic Checked changes do not reach the contact data, because the radio
            ' handlers respond only to MouseClick.
            rdobtnNetworkAddress.Checked = True
            rdobtnNetworkAddress.Enabled = False
            rdobtnDialup.Enabled = False
            itmslctrCurrNetAddress.Maximum = 0
            itmslctrCurrNetAddress.Enabled = False
            LoadDistDigitalOnlineNetAddress()
            ' LoadDigitalOnlineDialup tests the contact selector's Maximum, which is already 0
            ' here, so it takes its empty branch and blanks every dial-up control.
            LoadDigitalOnlineDialup()
        Else
            rdobtnNetworkAddress.Enabled = True
            rdobtnDialup.Enabled = True
            ' A ContactType that matches neither value leaves both radios as they were. The
            ' visibility lines below then follow that unchanged radio state.
            If _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).ContactType = ComputerContactType.DialupInstructions Then
                rdobtnDialup.Checked = True
            ElseIf _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).ContactType = ComputerContactType.NetworkAddress Then
                rdobtnNetworkAddress.Checked = True
            End If
            ' Group visibility is only updated in this branch. With no contacts, the groups keep
            ' whatever visibility the last shown contact left.
            grpbxDialup.Visible = rdobtnDialup.Checked
            grpbxNetworkAddress.Visible = rdobtnNetworkAddress.Checked
            ' Dial-up fields are loaded before the address selector is sized. The two are
            ' independent, and each reads the contact at the contact selector's SelectedIndex.
            LoadDigitalOnlineDialup()
            itmslctrCurrNetAddress.Enabled = True
            itmslctrCurrNetAddress.Maximum = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).NetworkAddresses.Count
            LoadDistDigitalOnlineNetAddress()
        End If
    End Sub

    ''' <summary>
    ''' Leaf loader for one network address of the selected contact. A Maximum of 0 blanks and
    ''' disables the text box without reading any index.
    ''' </summary>
    Private Sub LoadDistDigitalOnlineNetAddress()
        If itmslctrCurrNetAddress.Maximum = 0 Then
            txtbxNetworkResourceAddress.Text = ""
            txtbxNetworkResourceAddress.Enabled = False
        Else
            txtbxNetworkResourceAddress.Enabled = True
            txtbxNetworkResourceAddress.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).NetworkAddresses(itmslctrCurrNetAddress.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Gated on the contact selector's Maximum rather than on any dial-up count. Whenever a contact
    ''' exists, every dial-up field is enabled and filled, even when that contact's type is network
    ''' address.
    ''' </summary>
    Private Sub LoadDigitalOnlineDialup()
        If itmslctrCurrComputerContact.Maximum = 0 Then
            txtbxLowestBPS.Text = ""
            txtbxLowestBPS.Enabled = False
            txtbxHighestBPS.Text = ""
            txtbxHighestBPS.Enabled = False
            cmbxParity.Text = ""
            cmbxParity.Enabled = False
            cmbxDatabits.Text = ""
            cmbxDatabits.Enabled = False
            cmbxStopbits.Text = ""
            cmbxStopbits.Enabled = False
            cmbxCompression.Text = ""
            cmbxCompression.Enabled = False
            ' Both list selectors are zeroed so that the phone and filename loaders take their
            ' empty branches.
            itmslctrDialupNumber.Maximum = 0
            itmslctrDialupNumber.Enabled = False
            LoadDigitalOnlineDialupPhone()
            itmslctrDialupFilename.Maximum = 0
            itmslctrDialupFilename.Enabled = False
            LoadDigitalOnlineDialupFilename()
        Else
            txtbxLowestBPS.Enabled = True
            ' Each assignment raises the matching TextChanged or SelectedIndexChanged handler,
            ' which writes the shown value back. That is why selection handlers restore
            ' _HasChanged around this call.
            txtbxLowestBPS.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.LowestBPS
            txtbxHighestBPS.Enabled = True
            txtbxHighestBPS.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.HighestBPS
            cmbxParity.Enabled = True
            cmbxParity.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.Parity
            cmbxDatabits.Enabled = True
            cmbxDatabits.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.NumDatabits
            cmbxStopbits.Enabled = True
            cmbxStopbits.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.StopBits
            cmbxCompression.Enabled = True
            cmbxCompression.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.CompressionSupport
            itmslctrDialupNumber.Enabled = True
            ' For example, 2 dial-up numbers give a Maximum of 2. LoadDigitalOnlineDialupPhone
            ' then shows the number at the phone selector's SelectedIndex.
            itmslctrDialupNumber.Maximum = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupTelephoneNumbers.Count
            LoadDigitalOnlineDialupPhone()
            itmslctrDialupFilename.Enabled = True
            itmslctrDialupFilename.Maximum = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupFilenames.Count
            LoadDigitalOnlineDialupFilename()
        End If
    End Sub

    ''' <summary>
    ''' Leaf loader for one dial-up telephone number. It reads four indexes: order, online entry,
    ''' contact and phone.
    ''' </summary>
    Private Sub LoadDigitalOnlineDialupPhone()
        If itmslctrDialupNumber.Maximum = 0 Then
            txtbxDialupNumber.Text = ""
            txtbxDialupNumber.Enabled = False
        Else
            txtbxDialupNumber.Enabled = True
            txtbxDialupNumber.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupTelephoneNumbers(itmslctrDialupNumber.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Leaf loader for one dial-up filename. It uses the same path as the phone loader, with the
    ''' filename selector as the last index.
    ''' </summary>
    Private Sub LoadDigitalOnlineDialupFilename()
        If itmslctrDialupFilename.Maximum = 0 Then
            txtbxDialupFilename.Text = ""
            txtbxDialupFilename.Enabled = False
        Else
            txtbxDialupFilename.Enabled = True
            txtbxDialupFilename.Text = _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupFilenames(itmslctrDialupFilename.SelectedIndex)
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Commits the working copy back to the caller. This handler does not reset _HasChanged, so
    ''' HasChanged still reports the edits afterwards.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Direction is working copy into the caller's list. The caller's list is cleared and
        ' refilled with new objects built from _Digitals, so a caller holding references to its
        ' old DigitalOrder items will not see them updated.
        CopyDigitals(_Digitals, _RealDigitals)
    End Sub

    ''' <summary>
    ''' Selection alone is not an edit. The flag is saved because filling controls raises
    ''' TextChanged handlers that set it, and it is put back once loading is done.
    ''' </summary>
    Private Sub itmslctrCurrDigitalOrder_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrDigitalOrder.ItemSelected
        Dim TempChanged As Boolean = _HasChanged

        LoadDistDigital()

        _HasChanged = TempChanged
    End Sub

    ''' <summary>
    ''' Appends a new empty order owned by _DigitalsParent and reloads. LoadDistDigital reads the
    ''' selector's own Maximum and SelectedIndex, which this handler leaves unchanged.
    ''' </summary>
    Private Sub itmslctrCurrDigitalOrder_ItemAdded() Handles itmslctrCurrDigitalOrder.ItemAdded
        Dim NewDigital As New DigitalOrder(_DigitalsParent, _Root)
        ' The new order has no transfer options yet. LoadDistDigital adds option 0 for it when it
        ' is shown.
        _Digitals.Add(NewDigital)

        LoadDistDigital()

        _HasChanged = True
    End Sub

    ''' <summary>
    ''' Removes the order at the index the selector reports, then reloads using the selector's
    ''' current Maximum and SelectedIndex.
    ''' </summary>
    Private Sub itmslctrCurrDigitalOrder_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrDigitalOrder.ItemDeleted
        _Digitals.RemoveAt(IndexDeleted)

        LoadDistDigital()

        _HasChanged = True
    End Sub

    ''' <summary>
    ''' Writes the combo text into the selected order. It also fires while LoadDistDigital fills the
    ''' box, which is why navigation handlers restore the flag afterwards.
    ''' </summary>
    Private Sub cmbxDigitalFormatName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxDigitalFormatName.TextChanged
        ' SelectedIndex -1 is treated as no order selected, and the edit is then dropped rather
        ' than indexing _Digitals.
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatName = cmbxDigitalFormatName.Text

            _HasChanged = True
        End If
    End Sub

    Private Sub txtbxDigitalFormatVersion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxDigitalFormatVersion.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatVersion = txtbxDigitalFormatVersion.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Handled on MouseClick so that programmatic Checked changes in LoadDistDigital never reach
    ''' the data. The flag is set only when the stored type actually changes.
    ''' </summary>
    Private Sub rdobtnDigitalFormatVersionNum_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnDigitalFormatVersionNum.MouseClick
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            If _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatVersionType <> FormatVersionType.VersionNumber Then
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatVersionType = FormatVersionType.VersionNumber

                _HasChanged = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the version-number handler. Clicking an already selected date option leaves both
    ''' the data and _HasChanged untouched.
    ''' </summary>
    Private Sub rdobtnDigitalFormatVersionDate_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnDigitalFormatVersionDate.MouseClick
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            If _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatVersionType <> FormatVersionType.VersionDate Then
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatVersionType = FormatVersionType.VersionDate

                _HasChanged = True
            End If
        End If
    End Sub

    Private Sub txtbxDigitalFormatSpec_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxDigitalFormatSpec.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatSpecification = txtbxDigitalFormatSpec.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the raw text as FileTransferSize. No parsing happens here, so any text typed is kept.
    ''' </summary>
    Private Sub txtbxDigitalTransferSize_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxDigitalTransferSize.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FileTransferSize = txtbxDigitalTransferSize.Text

            _HasChanged = True
        End If
    End Sub

    Private Sub txtbxDigitalInfoContent_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxDigitalInfoContent.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FormatInformationContent = txtbxDigitalInfoContent.Text

            _HasChanged = True
        End If
    End Sub

    Private Sub txtbxDigitalFileDecomTech_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxDigitalFileDecomTech.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferInformation.FileDecompressionTechnique = txtbxDigitalFileDecomTech.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Reloads only the online branch. The offline controls and the order fields keep their state,
    ''' and the flag is restored, because loading writes Text values back through handlers.
    ''' </summary>
    Private Sub itmslctrCurrOnlineTransfer_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrOnlineTransfer.ItemSelected
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            Dim TempChanged As Boolean = _HasChanged

            LoadDistDigitalOnline()

            _HasChanged = TempChanged
        End If
    End Sub

    ''' <summary>
    ''' New online transfers are always attached to TransferOptions(0), which LoadDistDigital
    ''' created if it was missing.
    ''' </summary>
    Private Sub itmslctrCurrOnlineTransfer_ItemAdded() Handles itmslctrCurrOnlineTransfer.ItemAdded
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            ' The owner passed is option 0 itself, matching how CopyDigitals sets ownership.
            Dim NewOnlineTran As New OnlineTransfer(_Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0), _Root)
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer.Add(NewOnlineTran)

            LoadDistDigitalOnline()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Removes at the index the selector reports and reloads from the selector's current state.
    ''' </summary>
    Private Sub itmslctrCurrOnlineTransfer_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrOnlineTransfer.ItemDeleted
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer.RemoveAt(IndexDeleted)

            LoadDistDigitalOnline()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Both the order and the online entry must be selected. And evaluates both comparisons, which
    ''' here are only property reads.
    ''' </summary>
    Private Sub txtbxAccessInstructions_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAccessInstructions.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).AccessInstructions = txtbxAccessInstructions.Text

            _HasChanged = True
        End If
    End Sub

    Private Sub txtbxOnlineComputerOS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxOnlineComputerOS.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).OnlineComputerAndOperatingSystem = txtbxOnlineComputerOS.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Contact navigation restores the flag for the same reason as the other selection handlers.
    ''' The contact loader refills dial-up and address controls, whose handlers set it.
    ''' </summary>
    Private Sub itmslctrCurrComputerContact_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrComputerContact.ItemSelected
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 Then
            Dim TempChanged As Boolean = _HasChanged

            LoadDistDigitalOnlineComputerContact()

            _HasChanged = TempChanged
        End If
    End Sub

    ''' <summary>
    ''' A new contact is owned by the selected online transfer. Its type and fields are whatever the
    ''' ComputerContactInfo constructor sets.
    ''' </summary>
    Private Sub itmslctrCurrComputerContact_ItemAdded() Handles itmslctrCurrComputerContact.ItemAdded
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 Then
            Dim NewCompCont As New ComputerContactInfo(_Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex), _Root)
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts.Add(NewCompCont)

            LoadDistDigitalOnlineComputerContact()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Removes the contact at the reported index from the selected online transfer's
    ''' ComputerContacts and reloads.
    ''' </summary>
    Private Sub itmslctrCurrComputerContact_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrComputerContact.ItemDeleted
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts.RemoveAt(IndexDeleted)

            LoadDistDigitalOnlineComputerContact()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Switching to network address wipes everything stored on the contact, including any existing
    ''' addresses and every dial-up field. It then reloads so the controls show the emptied contact.
    ''' </summary>
    Private Sub rdobtnNetworkAddress_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnNetworkAddress.MouseClick
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            If _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).ContactType <> ComputerContactType.NetworkAddress Then
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).ContactType = ComputerContactType.NetworkAddress

                ' Both kinds of data are cleared, not only the dial-up side. A contact with 2
                ' addresses that is switched to dial-up and back ends with 0 addresses.
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).NetworkAddresses.Clear()
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.CompressionSupport = ""
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupFilenames.Clear()
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupTelephoneNumbers.Clear()
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.HighestBPS = ""
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.LowestBPS = ""
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.NumDatabits = ""
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.Parity = ""
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.StopBits = ""

                ' The reload runs before the flag is set, so the TextChanged writes of empty
                ' strings during the reload do no harm. The flag ends True either way.
                LoadDistDigitalOnlineComputerContact()

                _HasChanged = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the network-address handler. Choosing dial-up clears addresses and all dial-up
    ''' fields and lists, then reloads.
    ''' </summary>
    Private Sub rdobtnDialup_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnDialup.MouseClick
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            If _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).ContactType <> ComputerContactType.DialupInstructions Then
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).ContactType = ComputerContactType.DialupInstructions

                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).NetworkAddresses.Clear()
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.CompressionSupport = ""
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupFilenames.Clear()
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupTelephoneNumbers.Clear()
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.HighestBPS = ""
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.LowestBPS = ""
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.NumDatabits = ""
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.Parity = ""
                _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.StopBits = ""

                ' After the reload, the dial-up group becomes visible, because
                ' LoadDistDigitalOnlineComputerContact ties visibility to the radios.
                LoadDistDigitalOnlineComputerContact()

                _HasChanged = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs the order, online entry and contact all selected. It only reloads the address text box
    ''' and keeps the flag as it was.
    ''' </summary>
    Private Sub itmslctrCurrNetAddress_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrNetAddress.ItemSelected
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            Dim TempChanged As Boolean = _HasChanged

            LoadDistDigitalOnlineNetAddress()

            _HasChanged = TempChanged
        End If
    End Sub

    ''' <summary>
    ''' Adds an empty string as the new address. The text box handler below then overwrites that
    ''' entry as the user types.
    ''' </summary>
    Private Sub itmslctrCurrNetAddress_ItemAdded() Handles itmslctrCurrNetAddress.ItemAdded
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            ' This handler does not move the selector, so the text box shows whatever entry the
            ' selector's SelectedIndex points at.
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).NetworkAddresses.Add("")

            LoadDistDigitalOnlineNetAddress()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Removes the address at the reported index, then reloads the address text box from the
    ''' selector's current state.
    ''' </summary>
    Private Sub itmslctrCurrNetAddress_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrNetAddress.ItemDeleted
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).NetworkAddresses.RemoveAt(IndexDeleted)

            LoadDistDigitalOnlineNetAddress()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Four indexes must be set, because the text replaces a single element of NetworkAddresses in
    ''' place.
    ''' </summary>
    Private Sub txtbxNetworkResourceAddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxNetworkResourceAddress.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 And itmslctrCurrNetAddress.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).NetworkAddresses(itmslctrCurrNetAddress.SelectedIndex) = txtbxNetworkResourceAddress.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Dial-up values are stored as the raw text of their controls. No range check ties LowestBPS
    ''' to HighestBPS.
    ''' </summary>
    Private Sub txtbxLowestBPS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxLowestBPS.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.LowestBPS = txtbxLowestBPS.Text

            _HasChanged = True
        End If
    End Sub

    Private Sub txtbxHighestBPS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxHighestBPS.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.HighestBPS = txtbxHighestBPS.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Parity is written on SelectedIndexChanged, unlike the other dial-up combos, which use
    ''' TextChanged. Only changes that move the list selection reach the data.
    ''' </summary>
    Private Sub cmbxParity_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxParity.SelectedIndexChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.Parity = cmbxParity.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the combo's text as NumDatabits whenever the text changes, including text typed
    ''' rather than picked.
    ''' </summary>
    Private Sub cmbxDatabits_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxDatabits.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.NumDatabits = cmbxDatabits.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the combo text as StopBits. Like the other dial-up handlers, it needs the order,
    ''' online entry and contact selected.
    ''' </summary>
    Private Sub cmbxStopbits_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxStopbits.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.StopBits = cmbxStopbits.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the combo text as CompressionSupport. Switching contact type clears this value along
    ''' with the other dial-up fields.
    ''' </summary>
    Private Sub cmbxCompression_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxCompression.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.CompressionSupport = cmbxCompression.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Selecting a phone number reloads the whole dial-up block, including the filename selector's
    ''' Maximum, not just the phone text box. The flag is restored afterwards.
    ''' </summary>
    Private Sub itmslctrDialupNumber_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrDialupNumber.ItemSelected
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            Dim TempChanged As Boolean = _HasChanged

            LoadDigitalOnlineDialup()

            _HasChanged = TempChanged
        End If
    End Sub

    ''' <summary>
    ''' Adds an empty phone number, then reloads the full dial-up block so the phone selector's
    ''' Maximum matches the new count.
    ''' </summary>
    Private Sub itmslctrDialupNumber_ItemAdded() Handles itmslctrDialupNumber.ItemAdded
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupTelephoneNumbers.Add("")

            LoadDigitalOnlineDialup()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Removes the number at the reported index and reloads the full dial-up block, which resizes
    ''' both dial-up selectors from the current lists.
    ''' </summary>
    Private Sub itmslctrDialupNumber_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrDialupNumber.ItemDeleted
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupTelephoneNumbers.RemoveAt(IndexDeleted)

            LoadDigitalOnlineDialup()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Also requires a selected phone index, because the text replaces that single element of
    ''' DialupTelephoneNumbers.
    ''' </summary>
    Private Sub txtbxDialupNumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxDialupNumber.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 And itmslctrDialupNumber.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupTelephoneNumbers(itmslctrDialupNumber.SelectedIndex) = txtbxDialupNumber.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike the phone handler, this reloads only the filename text box. It relies on the caller
    ''' having set the filename selector's Maximum.
    ''' </summary>
    Private Sub itmslctrDialupFilename_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrDialupFilename.ItemSelected
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            Dim TempChanged As Boolean = _HasChanged

            LoadDigitalOnlineDialupFilename()

            _HasChanged = TempChanged
        End If
    End Sub

    ''' <summary>
    ''' Appends an empty filename and reloads only the filename text box, leaving the other dial-up
    ''' fields as they are.
    ''' </summary>
    Private Sub itmslctrDialupFilename_ItemAdded() Handles itmslctrDialupFilename.ItemAdded
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupFilenames.Add("")

            LoadDigitalOnlineDialupFilename()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Removes the filename at the reported index and refreshes the filename text box from the
    ''' selector's current state.
    ''' </summary>
    Private Sub itmslctrDialupFilename_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrDialupFilename.ItemDeleted
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupFilenames.RemoveAt(IndexDeleted)

            LoadDigitalOnlineDialupFilename()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Also requires a selected filename index, because the text replaces that single element of
    ''' DialupFilenames.
    ''' </summary>
    Private Sub txtbxDialupFilename_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxDialupFilename.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOnlineTransfer.SelectedIndex <> -1 And itmslctrCurrComputerContact.SelectedIndex <> -1 And itmslctrDialupFilename.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OnlineTransfer(itmslctrCurrOnlineTransfer.SelectedIndex).ComputerContacts(itmslctrCurrComputerContact.SelectedIndex).DialupInstructions.DialupFilenames(itmslctrDialupFilename.SelectedIndex) = txtbxDialupFilename.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Offline navigation reloads the offline branch, including its density and format selectors,
    ''' and restores the flag.
    ''' </summary>
    Private Sub itmslctrCurrOfflineTransfer_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrOfflineTransfer.ItemSelected
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            Dim TempChanged As Boolean = _HasChanged

            LoadDistDigitalOffline()

            _HasChanged = TempChanged
        End If
    End Sub

    ''' <summary>
    ''' New offline transfers go onto TransferOptions(0) and are owned by it, matching the ownership
    ''' CopyDigitals gives.
    ''' </summary>
    Private Sub itmslctrCurrOfflineTransfer_ItemAdded() Handles itmslctrCurrOfflineTransfer.ItemAdded
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer.Add(New OfflineTransfer(_Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0), _Root))

            LoadDistDigitalOffline()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Removes the offline transfer at the reported index from option 0, then reloads from the
    ''' selector's current state.
    ''' </summary>
    Private Sub itmslctrCurrOfflineTransfer_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrOfflineTransfer.ItemDeleted
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer.RemoveAt(IndexDeleted)

            LoadDistDigitalOffline()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Requires both the order and the offline entry to be selected, because the media text belongs
    ''' to one offline transfer.
    ''' </summary>
    Private Sub cmbxOfflineMedia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxOfflineMedia.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOfflineTransfer.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).OfflineMedia = cmbxOfflineMedia.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Reloads only the density text box for the chosen index and restores the flag.
    ''' </summary>
    Private Sub itmslctrRecordingDensities_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrRecordingDensities.ItemSelected
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOfflineTransfer.SelectedIndex <> -1 Then
            Dim TempChanged As Boolean = _HasChanged

            LoadDistDigitalOfflineRecDensities()

            _HasChanged = TempChanged
        End If
    End Sub

    ''' <summary>
    ''' Appends an empty density entry for the text box to fill. The units field is separate and is
    ''' left unchanged.
    ''' </summary>
    Private Sub itmslctrRecordingDensities_ItemAdded() Handles itmslctrRecordingDensities.ItemAdded
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOfflineTransfer.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).RecordingCapacity.RecordingDensities.Add("")

            LoadDistDigitalOfflineRecDensities()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Removes the density at the reported index and refreshes the density text box.
    ''' </summary>
    Private Sub itmslctrRecordingDensities_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrRecordingDensities.ItemDeleted
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOfflineTransfer.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).RecordingCapacity.RecordingDensities.RemoveAt(IndexDeleted)

            LoadDistDigitalOfflineRecDensities()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Writes into one element of RecordingDensities, so the density selector's index must be set
    ''' as well.
    ''' </summary>
    Private Sub txtbxRecordingDensities_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxRecordingDensities.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOfflineTransfer.SelectedIndex <> -1 And itmslctrRecordingDensities.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).RecordingCapacity.RecordingDensities(itmslctrRecordingDensities.SelectedIndex) = txtbxRecordingDensities.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Units belong to the RecordingCapacity as a whole, not to one density, so only the order and
    ''' offline entry need to be selected.
    ''' </summary>
    Private Sub txtbxRecordingDensityUnits_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxRecordingDensityUnits.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOfflineTransfer.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).RecordingCapacity.RecordingDensityUnits = txtbxRecordingDensityUnits.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Reloads only the format combo for the chosen index and restores the flag.
    ''' </summary>
    Private Sub itmslctrRecordingFormats_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrRecordingFormats.ItemSelected
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOfflineTransfer.SelectedIndex <> -1 Then
            Dim TempChanged As Boolean = _HasChanged

            LoadDistDigitalOfflineRecFormats()

            _HasChanged = TempChanged
        End If
    End Sub

    ''' <summary>
    ''' Appends an empty format entry that the combo's TextChanged handler then fills.
    ''' </summary>
    Private Sub itmslctrRecordingFormats_ItemAdded() Handles itmslctrRecordingFormats.ItemAdded
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOfflineTransfer.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).RecordingFormats.Add("")

            LoadDistDigitalOfflineRecFormats()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Removes the format at the reported index from the selected offline transfer and refreshes
    ''' the combo.
    ''' </summary>
    Private Sub itmslctrRecordingFormats_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrRecordingFormats.ItemDeleted
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOfflineTransfer.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).RecordingFormats.RemoveAt(IndexDeleted)

            LoadDistDigitalOfflineRecFormats()

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Replaces one element of RecordingFormats with the combo text, so the format selector's index
    ''' must be set.
    ''' </summary>
    Private Sub cmbxRecordingFormats_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxRecordingFormats.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOfflineTransfer.SelectedIndex <> -1 And itmslctrRecordingFormats.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).RecordingFormats(itmslctrRecordingFormats.SelectedIndex) = cmbxRecordingFormats.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Stores compatibility text on the selected offline transfer. It is cleared only by deleting
    ''' the transfer, not by any type switch.
    ''' </summary>
    Private Sub txtbxCompatibilityInformation_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxCompatibilityInformation.TextChanged
        If itmslctrCurrDigitalOrder.SelectedIndex <> -1 And itmslctrCurrOfflineTransfer.SelectedIndex <> -1 Then
            _Digitals(itmslctrCurrDigitalOrder.SelectedIndex).TransferOptions(0).OfflineTransfer(itmslctrCurrOfflineTransfer.SelectedIndex).CompatibilityInfo = txtbxCompatibilityInformation.Text

            _HasChanged = True
        End If
    End Sub
End Class
