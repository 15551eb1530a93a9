''' <summary>
''' Lets the user edit a metadata contact in a dialog without touching the caller's object until OK
''' is pressed. Assigning Contact keeps the caller's object, builds a separate working copy through
''' CopyContact, and fills the controls from it with LoadSettings. Base must be assigned first,
''' because the working copy and each address created here are constructed with that root. Text
''' handlers write straight into the working copy and set HasChanged, while selector handlers add,
''' delete or step through the repeated lists and reload the matching boxes. OK copies the working
''' copy back into the caller's object with the same routine.
''' </summary>
Public Class frmContact
	''' <summary>
	''' The object handed in through Contact; only the OK handler writes to it, so closing any other
	''' way leaves it as it was.
	''' </summary>
	Private _RealContact As FGDCMetadata.Shared.Contact
	''' <summary>
	''' The working copy that every control edits. It is rebuilt on each assignment of Contact, and
	''' the getter returns it, so a caller reading Contact before OK sees the unsaved edits.
	''' </summary>
	Private _Contact As FGDCMetadata.Shared.Contact
	''' <summary>
	''' Each edit handler sets this flag, and LoadSettings clears it at its end. The navigation
	''' handlers restore whatever value it held before they reloaded the controls.
	''' </summary>
	Private _HasChanged As Boolean
	''' <summary>
	''' Root passed to the constructors of the working contact and of each address created in this
	''' form; it stays Nothing until Base is set.
	''' </summary>
	Private _Root As FGDCMetadata.MetadataMain
	Public Property Contact() As FGDCMetadata.Shared.Contact
		Get
			Return _Contact
		End Get
		Set(ByVal Value As FGDCMetadata.Shared.Contact)
			_RealContact = Value
			' Base must be assigned before this setter runs, since the new working contact is
			' built with whatever _Root holds at this moment.
			_Contact = New FGDCMetadata.Shared.Contact(_Root)
			Me.CopyContact(Value, _Contact)
			Me.LoadSettings()
		End Set
	End Property
	Public ReadOnly Property HasChanged() As Boolean
		Get
			Return _HasChanged
		End Get
	End Property
	Public Property Base() As FGDCMetadata.MetadataMain
		Get
			Return _Root
		End Get
		Set(ByVal Value As FGDCMetadata.MetadataMain)
			_Root = Value
		End Set
	End Property
	''' <summary>
	''' Pushes the working copy into the controls. Filling the text boxes fires their TextChanged
	''' handlers, which write the same values back and set _HasChanged. The flag is therefore
	''' cleared last, so it reports only edits made after loading.
	''' </summary>
	Private Sub LoadSettings()
		' Only OrgPrimary selects the organization button; PersonPrimary, Unknown or any other
		' type shows the person button.
		If _Contact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.OrgPrimary Then
			rdobtnOrganization.Checked = True
		Else
			rdobtnPerson.Checked = True
		End If
		txtbxPerson.Text = _Contact.Person
		txtbxOrganization.Text = _Contact.Organization
		txtbxPosition.Text = _Contact.Position
		txtbxHoursOfService.Text = _Contact.HoursOfService
		txtbxInstructions.Text = _Contact.ContactInstructions
		Me.itmslctrCurrVoiceNumber.Text = _Contact.Person
		' Each selector's Maximum is set to its list's count before LoadContactLists reads items
		' at the selectors' SelectedIndex values.
		Me.itmslctrCurrVoiceNumber.Maximum = _Contact.VoiceTelephoneNumbers.Count
		Me.itmslctrCurrFaxNumber.Maximum = _Contact.FaxNumbers.Count
		Me.itmslctrCurrEmailAddress.Maximum = _Contact.EmailAddresses.Count
		Me.itmslctrCurrTDDTYYNumber.Maximum = _Contact.TDDTTYNumbers.Count
		LoadContactLists()
		' The address selector is sized the same way before LoadAddresses indexes by it.
		Me.itmslctrCurrAddress.Maximum = _Contact.Addresses.Count
		LoadAddresses()
		_HasChanged = False
	End Sub
	''' <summary>
	''' Shows the current entry of each of the four string lists. An empty list blanks and disables
	''' its box; blanking fires that box's TextChanged handler, which writes nothing while its
	''' selector's SelectedIndex is -1. With three voice numbers and the selector at index 1, the
	''' box shows the second number.
	''' </summary>
	Private Sub LoadContactLists()
		If _Contact.VoiceTelephoneNumbers.Count = 0 Then
			txtbxCurrVoiceNum.Text = ""
			txtbxCurrVoiceNum.Enabled = False
		Else
			txtbxCurrVoiceNum.Enabled = True
			txtbxCurrVoiceNum.Text = _Contact.VoiceTelephoneNumbers.Item(itmslctrCurrVoiceNumber.SelectedIndex)
		End If
		If _Contact.FaxNumbers.Count = 0 Then
			txtbxCurrFaxNumber.Text = ""
			txtbxCurrFaxNumber.Enabled = False
		Else
			txtbxCurrFaxNumber.Enabled = True
			txtbxCurrFaxNumber.Text = _Contact.FaxNumbers.Item(itmslctrCurrFaxNumber.SelectedIndex)
		End If
		If _Contact.EmailAddresses.Count = 0 Then
			txtbxCurrEmailAddress.Text = ""
			txtbxCurrEmailAddress.Enabled = False
		Else
			txtbxCurrEmailAddress.Enabled = True
			txtbxCurrEmailAddress.Text = _Contact.EmailAddresses.Item(itmslctrCurrEmailAddress.SelectedIndex)
		End If
		If _Contact.TDDTTYNumbers.Count = 0 Then
			txtbxCurrTDDTYYNumber.Text = ""
			txtbxCurrTDDTYYNumber.Enabled = False
		Else
			txtbxCurrTDDTYYNumber.Enabled = True
			txtbxCurrTDDTYYNumber.Text = _Contact.TDDTTYNumbers.Item(itmslctrCurrTDDTYYNumber.SelectedIndex)
		End If
	End Sub
	''' <summary>
	''' Shows the address picked by the address selector, or blanks and disables each address field
	''' when the contact has none. For a non-empty list it sizes the line selector to that address's
	''' line count before showing a line, so LoadAddressLines runs against the address just
	''' displayed.
	''' </summary>
	Private Sub LoadAddresses()
		If _Contact.Addresses.Count = 0 Then
			cmbxAddressType.Text = ""
			cmbxAddressType.Enabled = False
			grpbxAddressLines.Enabled = False

			txtbxCity.Text = ""
			txtbxCity.Enabled = False
			txtbxStateProvince.Text = ""
			txtbxStateProvince.Enabled = False
			txtbxPostalCode.Text = ""
			txtbxPostalCode.Enabled = False
			txtbxCountry.Text = ""
			txtbxCountry.Enabled = False

		Else
			grpbxAddressLines.Enabled = True
			cmbxAddressType.Enabled = True
			cmbxAddressType.Text = _Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).AddressType
			txtbxCity.Enabled = True
			txtbxCity.Text = _Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).City
			txtbxStateProvince.Enabled = True
			txtbxStateProvince.Text = _Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).StateOrProvince
			txtbxPostalCode.Enabled = True
			txtbxPostalCode.Text = _Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).PostalCode
			txtbxCountry.Enabled = True
			txtbxCountry.Text = _Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).Country
			itmslctrCurrAddressLine.Maximum = _Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).Addresses.Count
			LoadAddressLines()
		End If
	End Sub
	''' <summary>
	''' Needs at least one address, because it indexes Addresses at the address selector's position
	''' before it checks the line count.
	''' </summary>
	Private Sub LoadAddressLines()
		If _Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).Addresses.Count = 0 Then
			txtbxCurrAddressLine.Text = ""
			txtbxCurrAddressLine.Enabled = False
		Else
			txtbxCurrAddressLine.Enabled = True
			txtbxCurrAddressLine.Text = _Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).Addresses.Item(itmslctrCurrAddressLine.SelectedIndex)
		End If
	End Sub
	''' <summary>
	''' Makes ContactOutput match ContactSource. Each list is cleared and refilled, then the scalar
	''' fields are assigned. Addresses are rebuilt as new ContactAddress objects owned by
	''' ContactOutput, so the working copy and the caller's contact never share an address object.
	''' List strings are added as they are, which is harmless because .NET strings are immutable.
	''' </summary>
	Private Sub CopyContact(ByRef ContactSource As FGDCMetadata.Shared.Contact, ByRef ContactOutput As FGDCMetadata.Shared.Contact)
		ContactOutput.Addresses.Clear()
		For i As Integer = 0 To ContactSource.Addresses.Count - 1
			' Each copied address is constructed with the output contact as its owner and the
			' current _Root.
			Dim Address As New FGDCMetadata.Shared.ContactClasses.ContactAddress(ContactOutput, _Root)
			Address.AddressType = ContactSource.Addresses.Item(i).AddressType
			Address.City = ContactSource.Addresses.Item(i).City
			Address.Country = ContactSource.Addresses.Item(i).Country
			Address.PostalCode = ContactSource.Addresses.Item(i).PostalCode
			Address.StateOrProvince = ContactSource.Addresses.Item(i).StateOrProvince
			' Address lines are copied one at a time into the new address's own list.
			For j As Integer = 0 To ContactSource.Addresses.Item(i).Addresses.Count - 1
				Address.Addresses.Add(ContactSource.Addresses.Item(i).Addresses.Item(j))
			Next
			ContactOutput.Addresses.Add(Address)
		Next
		ContactOutput.EmailAddresses.Clear()
		For i As Integer = 0 To ContactSource.EmailAddresses.Count - 1
			ContactOutput.EmailAddresses.Add(ContactSource.EmailAddresses.Item(i))
		Next
		ContactOutput.FaxNumbers.Clear()
		For i As Integer = 0 To ContactSource.FaxNumbers.Count - 1
			ContactOutput.FaxNumbers.Add(ContactSource.FaxNumbers.Item(i))
		Next
		ContactOutput.TDDTTYNumbers.Clear()
		For i As Integer = 0 To ContactSource.TDDTTYNumbers.Count - 1
			ContactOutput.TDDTTYNumbers.Add(ContactSource.TDDTTYNumbers.Item(i))
		Next
		ContactOutput.VoiceTelephoneNumbers.Clear()
		For i As Integer = 0 To ContactSource.VoiceTelephoneNumbers.Count - 1
			ContactOutput.VoiceTelephoneNumbers.Add(ContactSource.VoiceTelephoneNumbers.Item(i))
		Next

		' Scalar fields are copied after the lists. ContactType is among them, so the output takes
		' the source's person or organization choice.
		ContactOutput.ContactInstructions = ContactSource.ContactInstructions
		ContactOutput.ContactType = ContactSource.ContactType
		ContactOutput.HoursOfService = ContactSource.HoursOfService
		ContactOutput.Organization = ContactSource.Organization
		ContactOutput.Person = ContactSource.Person
		ContactOutput.Position = ContactSource.Position
	End Sub
	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
		' Writes the working copy back into the same object the caller passed in, so the caller
		' sees the edits in place. Cancel copies nothing and leaves that object untouched. An
		' edited contact of unknown type takes the type the dialog shows for it.
		If _HasChanged And _Contact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.Unknown Then rdobtnPerson_Click(sender, e)
		' The lists are cleared and refilled rather than replaced, so the caller keeps the same
		' contact object, but its addresses become new objects.
		Me.CopyContact(_Contact, _RealContact)
	End Sub
	''' <summary>
	''' The type follows whichever radio button is checked at click time: PersonPrimary for the
	''' person button, OrgPrimary otherwise. The OK handler also calls this to settle an Unknown
	''' type.
	''' </summary>
	Private Sub rdobtnPerson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdobtnPerson.Click
		If rdobtnPerson.Checked = True Then
			_Contact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.PersonPrimary
		Else
			_Contact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.OrgPrimary
		End If
		_HasChanged = True
	End Sub
	''' <summary>
	''' Tests the person button rather than its own, so it gives the same result as the person
	''' handler for the same radio state.
	''' </summary>
	Private Sub rdobtnOrganization_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdobtnOrganization.Click
		If rdobtnPerson.Checked = True Then
			_Contact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.PersonPrimary
		Else
			_Contact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.OrgPrimary
		End If
		_HasChanged = True
	End Sub
	''' <summary>
	''' Each top-level text box writes into the working copy on every text change, so no separate
	''' save step is needed before OK.
	''' </summary>
	Private Sub txtbxPerson_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPerson.TextChanged
		_Contact.Person = txtbxPerson.Text
		_HasChanged = True
	End Sub
	Private Sub txtbxOrganization_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxOrganization.TextChanged
		_Contact.Organization = txtbxOrganization.Text
		_HasChanged = True
	End Sub
	Private Sub txtbxPosition_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPosition.TextChanged
		_Contact.Position = txtbxPosition.Text
		_HasChanged = True
	End Sub
	Private Sub txtbxHoursOfService_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxHoursOfService.TextChanged
		_Contact.HoursOfService = txtbxHoursOfService.Text
		_HasChanged = True
	End Sub
	Private Sub txtbxInstructions_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxInstructions.TextChanged
		_Contact.ContactInstructions = txtbxInstructions.Text
		_HasChanged = True
	End Sub

	''' <summary>
	''' Moving between entries only reloads the text boxes, but that reload fires TextChanged, which
	''' would set _HasChanged. The prior value is saved and restored so that browsing does not count
	''' as an edit.
	''' </summary>
	Private Sub itmslctrCurrVoiceNumber_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrVoiceNumber.ItemSelected
		Dim TempHasChanged As Boolean = _HasChanged
		LoadContactLists()
		_HasChanged = TempHasChanged
	End Sub
	''' <summary>
	''' A new entry starts as an empty string, and then the boxes reload.
	''' </summary>
	Private Sub itmslctrCurrVoiceNumber_ItemAdded() Handles itmslctrCurrVoiceNumber.ItemAdded
		_Contact.VoiceTelephoneNumbers.Add("")
		LoadContactLists()
		_HasChanged = True
	End Sub
	''' <summary>
	''' The index supplied by the selector is removed from the working copy's list before the boxes
	''' reload.
	''' </summary>
	Private Sub itmslctrCurrVoiceNumber_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrVoiceNumber.ItemDeleted
		_Contact.VoiceTelephoneNumbers.RemoveAt(IndexDeleted)
		LoadContactLists()
		_HasChanged = True
	End Sub
	''' <summary>
	''' Writes the box into the entry at the selector's index. An index of -1 means no entry is
	''' selected, as when the list is empty, and then nothing is written.
	''' </summary>
	Private Sub txtbxCurrVoiceNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCurrVoiceNum.TextChanged
		If itmslctrCurrVoiceNumber.SelectedIndex <> -1 Then
			_Contact.VoiceTelephoneNumbers.Item(itmslctrCurrVoiceNumber.SelectedIndex) = txtbxCurrVoiceNum.Text
			_HasChanged = True
		End If
	End Sub

	''' <summary>
	''' Browsing fax numbers keeps the flag unchanged, in the same way as voice numbers.
	''' </summary>
	Private Sub itmslctrCurrFaxNumber_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrFaxNumber.ItemSelected
		Dim TempHasChanged As Boolean = _HasChanged
		LoadContactLists()
		_HasChanged = TempHasChanged
	End Sub
	Private Sub itmslctrCurrFaxNumber_ItemAdded() Handles itmslctrCurrFaxNumber.ItemAdded
		_Contact.FaxNumbers.Add("")
		LoadContactLists()
		_HasChanged = True
	End Sub
	Private Sub itmslctrCurrFaxNumber_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrFaxNumber.ItemDeleted
		_Contact.FaxNumbers.RemoveAt(IndexDeleted)
		LoadContactLists()
		_HasChanged = True
	End Sub
	''' <summary>
	''' Same guarded write-back as voice numbers, using the fax selector's index.
	''' </summary>
	Private Sub txtbxCurrFaxNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCurrFaxNumber.TextChanged
		If itmslctrCurrFaxNumber.SelectedIndex <> -1 Then
			_Contact.FaxNumbers.Item(itmslctrCurrFaxNumber.SelectedIndex) = txtbxCurrFaxNumber.Text
			_HasChanged = True
		End If
	End Sub

	''' <summary>
	''' Browsing email addresses keeps the flag unchanged, in the same way.
	''' </summary>
	Private Sub itmslctrCurrEmailAddress_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrEmailAddress.ItemSelected
		Dim TempHasChanged As Boolean = _HasChanged
		LoadContactLists()
		_HasChanged = TempHasChanged
	End Sub
	Private Sub itmslctrCurrEmailAddress_ItemAdded() Handles itmslctrCurrEmailAddress.ItemAdded
		_Contact.EmailAddresses.Add("")
		LoadContactLists()
		_HasChanged = True
	End Sub
	Private Sub itmslctrCurrEmailAddress_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrEmailAddress.ItemDeleted
		_Contact.EmailAddresses.RemoveAt(IndexDeleted)
		LoadContactLists()
		_HasChanged = True
	End Sub
	''' <summary>
	''' Same guarded write-back, using the email selector's index.
	''' </summary>
	Private Sub txtbxCurrEmailAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCurrEmailAddress.TextChanged
		If itmslctrCurrEmailAddress.SelectedIndex <> -1 Then
			_Contact.EmailAddresses.Item(itmslctrCurrEmailAddress.SelectedIndex) = txtbxCurrEmailAddress.Text
			_HasChanged = True
		End If
	End Sub

	''' <summary>
	''' Browsing TDD/TTY numbers keeps the flag unchanged, in the same way.
	''' </summary>
	Private Sub itmslctrCurrTDDTYYNumber_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrTDDTYYNumber.ItemSelected
		Dim TempHasChanged As Boolean = _HasChanged
		LoadContactLists()
		_HasChanged = TempHasChanged
	End Sub
	Private Sub itmslctrCurrTDDTYYNumber_ItemAdded() Handles itmslctrCurrTDDTYYNumber.ItemAdded
		_Contact.TDDTTYNumbers.Add("")
		LoadContactLists()
		_HasChanged = True
	End Sub
	Private Sub itmslctrCurrTDDTYYNumber_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrTDDTYYNumber.ItemDeleted
		_Contact.TDDTTYNumbers.RemoveAt(IndexDeleted)
		LoadContactLists()
		_HasChanged = True
	End Sub
	''' <summary>
	''' Same guarded write-back, using the TDD/TTY selector's index.
	''' </summary>
	Private Sub txtbxCurrTDDTYYNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCurrTDDTYYNumber.TextChanged
		If itmslctrCurrTDDTYYNumber.SelectedIndex <> -1 Then
			_Contact.TDDTTYNumbers.Item(itmslctrCurrTDDTYYNumber.SelectedIndex) = txtbxCurrTDDTYYNumber.Text
			_HasChanged = True
		End If
	End Sub

	''' <summary>
	''' Switching address reloads each address field and its lines; restoring the saved flag keeps
	''' this from counting as an edit.
	''' </summary>
	Private Sub itmslctrCurrAddress_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrAddress.ItemSelected
		Dim TempHasChanged As Boolean = _HasChanged
		LoadAddresses()
		_HasChanged = TempHasChanged
	End Sub
	''' <summary>
	''' A new address gets the working contact as its owner and _Root, like the addresses
	''' CopyContact creates.
	''' </summary>
	Private Sub itmslctrCurrAddress_ItemAdded() Handles itmslctrCurrAddress.ItemAdded
		Dim Temp As New FGDCMetadata.Shared.ContactClasses.ContactAddress(_Contact, _Root)
		_Contact.Addresses.Add(Temp)
		LoadAddresses()
		_HasChanged = True
	End Sub
	Private Sub itmslctrCurrAddress_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrAddress.ItemDeleted
		' Removing an address drops its lines with it; LoadAddresses then blanks the fields if no
		' address remains.
		_Contact.Addresses.RemoveAt(IndexDeleted)
		LoadAddresses()
		_HasChanged = True
	End Sub

	''' <summary>
	''' Browsing address lines keeps the flag unchanged, in the same way.
	''' </summary>
	Private Sub itmslctrCurrAddressLine_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrAddressLine.ItemSelected
		Dim TempHasChanged As Boolean = _HasChanged
		LoadAddressLines()
		_HasChanged = TempHasChanged
	End Sub
	Private Sub itmslctrCurrAddressLine_ItemAdded() Handles itmslctrCurrAddressLine.ItemAdded
		' The new empty line goes into the address that is currently selected, so the address
		' selector must point at an existing address.
		_Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).Addresses.Add("")
		LoadAddressLines()
		_HasChanged = True
	End Sub
	Private Sub itmslctrCurrAddressLine_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrAddressLine.ItemDeleted
		' Deletes from the lines of the selected address only.
		_Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).Addresses.RemoveAt(IndexDeleted)
		LoadAddressLines()
		_HasChanged = True
	End Sub
	Private Sub txtbxCurrAddressLine_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCurrAddressLine.TextChanged
		' A line lives inside an address, so both indexes are checked; with either at -1, nothing
		' is written.
		If itmslctrCurrAddressLine.SelectedIndex <> -1 And itmslctrCurrAddress.SelectedIndex <> -1 Then
			_Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).Addresses.Item(itmslctrCurrAddressLine.SelectedIndex) = txtbxCurrAddressLine.Text
			_HasChanged = True
		End If
	End Sub
	''' <summary>
	''' The address type, city, state, postal code and country boxes share one rule: write into the
	''' selected address unless the address index is -1. That case covers the blanking LoadAddresses
	''' does when there is no address.
	''' </summary>
	Private Sub cmbxAddressType_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxAddressType.TextChanged
		If itmslctrCurrAddress.SelectedIndex <> -1 Then
			_Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).AddressType = cmbxAddressType.Text
			_HasChanged = True
		End If
	End Sub

	''' <summary>
	''' City follows the shared address rule.
	''' </summary>
	Private Sub txtbxCity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCity.TextChanged
		If itmslctrCurrAddress.SelectedIndex <> -1 Then
			_Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).City = txtbxCity.Text
			_HasChanged = True
		End If
	End Sub
	''' <summary>
	''' State or province follows the shared address rule.
	''' </summary>
	Private Sub txtbxStateProvince_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxStateProvince.TextChanged
		If itmslctrCurrAddress.SelectedIndex <> -1 Then
			_Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).StateOrProvince = txtbxStateProvince.Text
			_HasChanged = True
		End If
	End Sub
	''' <summary>
	''' Postal code follows the shared address rule.
	''' </summary>
	Private Sub txtbxPostalCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPostalCode.TextChanged
		If itmslctrCurrAddress.SelectedIndex <> -1 Then
			_Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).PostalCode = txtbxPostalCode.Text
			_HasChanged = True
		End If
	End Sub
	''' <summary>
	''' Country follows the shared address rule.
	''' </summary>
	Private Sub txtbxCountry_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCountry.TextChanged
		If itmslctrCurrAddress.SelectedIndex <> -1 Then
			_Contact.Addresses.Item(itmslctrCurrAddress.SelectedIndex).Country = txtbxCountry.Text
			_HasChanged = True
		End If
	End Sub

End Class
