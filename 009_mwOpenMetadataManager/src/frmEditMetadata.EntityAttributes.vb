' Keeps the entity-and-attribute part of the metadata held in _Metadata in step with the edit
' form, writing each user edit straight into the model. Selectors form a chain: the detailed
' description selector picks an entry in EntityAndAttribute.DetailedDescriptions, and the
' attribute selector picks within that entry's Attributes. The date and domain selectors pick
' within that attribute's DateList and DomainList, and the enumerated selector picks within a
' domain's EnumeratedDomains. Text handlers follow the chain by each selector's SelectedIndex and
' assign one property, while add and delete handlers change a list, reload that level's controls
' through its LoadEA routine and call SetChanged(True).
Partial Public Class frmEditMetadata
    Inherits System.Windows.Forms.Form

#Region "Entity and Attribute Lists"
#Region "Event Procedures for itmslctrCurrDetailedDescription"
    ''' <summary>
    ''' Runs when the description selector reports a new entry. The constructor receives the owning
    ''' EntityAndAttribute object and the whole metadata document, so the new node is linked to both
    ''' its parent and its root before it is stored.
    ''' </summary>
    Private Sub itmslctrCurrDetailedDescription_ItemAdded() Handles itmslctrCurrDetailedDescription.ItemAdded
        'need to add detailed def to metadata
        Dim DetailedDesc As New FGDCMetadata.EntityAndAttributeClasses.EntityAttributeDetailedDescription(_Metadata.EntityAndAttribute, _Metadata)

        ' The new description goes at the end of the list, so its index equals the old count. With
        ' two descriptions already present, it lands at index 2.
        _Metadata.EntityAndAttribute.DetailedDescriptions.Add(DetailedDesc)

        ' Refilling the selector from the model keeps selector positions and list indexes aligned.
        ' Every handler below relies on that when it uses SelectedIndex as a list index.
        LoadEADetaileds()
        SetChanged(True)
    End Sub 'itmslctrCurrDetailedDescription_ItemAdded

    ''' <summary>
    ''' IndexDeleted is the selector's position, which maps directly onto DetailedDescriptions
    ''' because the selector was filled from that list in the same order.
    ''' </summary>
    Private Sub itmslctrCurrDetailedDescription_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrDetailedDescription.ItemDeleted
        'need to delete detailed description
        _Metadata.EntityAndAttribute.DetailedDescriptions.RemoveAt(IndexDeleted)

        ' Entries after the removed one shift down, so the reload is needed to realign the
        ' selector. Deleting index 1 of three moves the former index 2 to index 1.
        LoadEADetaileds()
        SetChanged(True)
    End Sub 'itmslctrCurrDetailedDescription_ItemDeleted
#End Region

#Region "Event Procedures for txtbxEntityLabel"
    Private Sub txtbxEntityLabel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEntityLabel.TextChanged
        ' With nothing selected SelectedIndex is -1, which is not a list position, so the write is
        ' skipped.
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 Then
            ' The whole box content is written on each change, so the model always holds the
            ' latest text and needs no separate commit step.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).EntityType.Label = txtbxEntityLabel.Text

            SetChanged(True)
        End If
    End Sub 'txtbxEntityLabel_TextChanged
#End Region

#Region "Event Procedures for txtbxEntityDefinition"
    Private Sub txtbxEntityDefinition_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEntityDefinition.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 Then
            ' Writes to the same entity type as the label handler, targeting its Definition.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).EntityType.Definition = txtbxEntityDefinition.Text

            SetChanged(True)
        End If
    End Sub 'txtbxEntityDefinition_TextChanged
#End Region

#Region "Event Procedures for txtbxEntityDefinitionSource"
    Private Sub txtbxEntityDefinitionSource_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEntityDefinitionSource.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 Then
            ' Writes the entity type's DefinitionSource for the selected description.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).EntityType.DefinitionSource = txtbxEntityDefinitionSource.Text

            SetChanged(True)
        End If
    End Sub 'txtbxEntityDefinitionSource_TextChanged
#End Region

#Region "Event Procedures for itmslctrCurrAttribute"
    ''' <summary>
    ''' Selecting a different attribute reloads the attribute fields so they show that attribute's
    ''' values.
    ''' </summary>
    Private Sub itmslctrCurrAttribute_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrAttribute.ItemSelected
        If itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' The flag is raised before the reload and lowered after it, so any code that reads it
            ' during the refill sees True.
            _DisableChange = True

            ' LoadEAAttributes refills the attribute controls from the model for the current
            ' selection.
            LoadEAAttributes()

            _DisableChange = False
        End If
    End Sub 'itmslctrCurrAttribute_ItemSelected

    Private Sub itmslctrCurrAttribute_ItemAdded() Handles itmslctrCurrAttribute.ItemAdded
        ' The guard here reads the attribute selector, while the next lines index
        ' DetailedDescriptions with the description selector's position.
        If itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' The attribute's parent is the selected detailed description, and it also receives
            ' the metadata root, as the other model objects do.
            Dim Attr As New FGDCMetadata.EntityAndAttributeClasses.Attribute(_Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex), _Metadata)

            ' Appended to the selected description's Attributes, so it takes the last index.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes.Add(Attr)

            ' Reloading afterwards keeps the attribute selector aligned with the changed list.
            LoadEAAttributes()
            SetChanged(True)
        End If
    End Sub 'itmslctrCurrAttribute_ItemAdded

    Private Sub itmslctrCurrAttribute_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrAttribute.ItemDeleted
        If itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' IndexDeleted comes from the attribute selector and is applied to the selected
            ' description's Attributes list.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes.RemoveAt(IndexDeleted)

            LoadEAAttributes()
            SetChanged(True)
        End If
    End Sub 'itmslctrCurrAttribute_ItemDeleted
#End Region

#Region "Event Procedures for txtbxAttrGeneralLabel"
    Private Sub txtbxAttrGeneralLabel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrGeneralLabel.TextChanged
        ' VB's And evaluates both operands, unlike AndAlso. Both positions must be set before the
        ' nested lookup is tried.
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' The lookup descends two levels, from the description to the attribute, and sets the
            ' attribute's Label to the box text.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).Label = txtbxAttrGeneralLabel.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrGeneralLabel_TextChanged
#End Region

#Region "Event Procedures for txtbxAttrGeneralDefinition"
    Private Sub txtbxAttrGeneralDefinition_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrGeneralDefinition.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' Sets the selected attribute's Definition from the box text.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).Definition = txtbxAttrGeneralDefinition.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrGeneralDefinition_TextChanged
#End Region

#Region "Event Procedures for txtbxAttrGeneralDefinitionSource"
    Private Sub txtbxAttrGeneralDefinitionSource_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrGeneralDefinitionSource.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' Sets the selected attribute's DefinitionSource.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DefinitionSource = txtbxAttrGeneralDefinitionSource.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrGeneralDefinitionSource_TextChanged
#End Region

#Region "Event Procedures for txtbxAttrGeneralValueAccuracy"
    Private Sub txtbxAttrGeneralValueAccuracy_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrGeneralValueAccuracy.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' The accuracy value is stored as raw text. No number parsing happens here, so
            ' whatever is typed is stored unchanged.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).AccuracyInformation.Value = txtbxAttrGeneralValueAccuracy.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrGeneralValueAccuracy_TextChanged
#End Region

#Region "Event Procedures for txtbxAttrGeneralValueAccuracyExplanation"
    Private Sub txtbxAttrGeneralValueAccuracyExplanation_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrGeneralValueAccuracyExplanation.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' Writes the explanation beside the value, in the same AccuracyInformation object.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).AccuracyInformation.Explanation = txtbxAttrGeneralValueAccuracyExplanation.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrGeneralValueAccuracyExplanation_TextChanged
#End Region

#Region "Event Procedures for cmbxAttrGeneralMeasurementFrequency"
    ''' <summary>
    ''' A ComboBox raises TextChanged both when the user types and when a list item is picked.
    ''' Either way, the resulting text lands in MeasurementFrequency.
    ''' </summary>
    Private Sub cmbxAttrGeneralMeasurementFrequency_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxAttrGeneralMeasurementFrequency.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 Then
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).MeasurementFrequency = cmbxAttrGeneralMeasurementFrequency.Text

            SetChanged(True)
        End If
    End Sub 'cmbxAttrGeneralMeasurementFrequency_TextChanged
#End Region
#End Region

#Region "Attribute Dates"
#Region "Event Procedures for itmslctrCurrAttrDate"
    ''' <summary>
    ''' The description and attribute positions must both be set, because the date list lives under
    ''' the selected attribute.
    ''' </summary>
    Private Sub itmslctrCurrAttrDate_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrAttrDate.ItemSelected
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' The flag stays True only while LoadEADates refills the date controls.
            _DisableChange = True

            LoadEADates()

            _DisableChange = False
        End If
    End Sub 'itmslctrCurrAttrDate_ItemSelected

    Private Sub itmslctrCurrAttrDate_ItemAdded() Handles itmslctrCurrAttrDate.ItemAdded
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' The new date's parent is the selected attribute, and the metadata root is passed
            ' alongside it.
            Dim AttrDate As New FGDCMetadata.EntityAndAttributeClasses.AttributeDate(_Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex), _Metadata)

            ' Appended to the selected attribute's DateList, so the date selector's last position
            ' matches it after the reload.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DateList.Add(AttrDate)

            LoadEADates()
            SetChanged(True)
        End If
    End Sub 'itmslctrCurrAttrDate_ItemAdded

    Private Sub itmslctrCurrAttrDate_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrAttrDate.ItemDeleted
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' The date selector's index is applied to the selected attribute's DateList.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DateList.RemoveAt(IndexDeleted)

            LoadEADates()
            SetChanged(True)
        End If
    End Sub 'itmslctrCurrAttrDate_ItemDeleted
#End Region

#Region "Event Procedures for txtbxAttrDatesBeginningDate"
    Private Sub txtbxAttrDatesBeginningDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrDatesBeginningDate.TextChanged
        ' The description, attribute and date positions must all be set before the three-level
        ' lookup runs.
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDate.SelectedIndex <> -1 And itmslctrCurrAttrDate.SelectedIndex <> -1 Then
            ' BeginningDate receives the box text as typed. No date parsing or range check happens
            ' in this handler.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DateList(itmslctrCurrAttrDate.SelectedIndex).BeginningDate = txtbxAttrDatesBeginningDate.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrDatesBeginningDate_TextChanged
#End Region

#Region "Event Procedures for txtbxAttrDatesEndingDate"
    Private Sub txtbxAttrDatesEndingDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrDatesEndingDate.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDate.SelectedIndex <> -1 And itmslctrCurrAttrDate.SelectedIndex <> -1 Then
            ' EndingDate is stored the same way as BeginningDate, unparsed, on the same selected
            ' date entry.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DateList(itmslctrCurrAttrDate.SelectedIndex).EndingDate = txtbxAttrDatesEndingDate.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrDatesEndingDate_TextChanged
#End Region

#End Region

#Region "Attribute Domain"
#Region "Event Procedures for rdobtnAttrDomainEnumerated"
    ''' <summary>
    ''' This runs on MouseClick rather than CheckedChanged, so setting the radio button's Checked
    ''' from code does not trigger it.
    ''' </summary>
    Private Sub rdobtnAttrDomainEnumerated_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnAttrDomainEnumerated.MouseClick
        'however, we only want to clear things out if this is a CHANGE not a reasoning to blank things
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            ' The type is changed only when it differs from Enumerated. Clicking the button
            ' already in effect leaves the domain's data untouched.
            If _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).DomainType <> FGDCMetadata.EntityAndAttributeClasses.AttributeDomainType.Enumerated Then

                ' The new type is stored before the reload, so LoadEADomains builds the controls
                ' for it.
                _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).DomainType = FGDCMetadata.EntityAndAttributeClasses.AttributeDomainType.Enumerated

                'must also blank out the other controls
                _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).EnumeratedDomains.Clear()

                ' Setting a box that held text to an empty string raises its TextChanged, and the
                ' three positions are still set. So the handlers further down also write empty
                ' strings into the domain's RangeDomain, CodesetDomain and UnrepresentableDomain.
                ' Switching from Ranged therefore clears the stored Minimum, not only the box, and
                ' each write calls SetChanged(True).
                txtbxAttrDomRangeMin.Text = ""
                txtbxAttrDomRangeMax.Text = ""
                txtbxAttrDomRangeUnitOfMeasure.Text = ""
                txtbxAttrDomRangeMeasureResolution.Text = ""
                txtbxAttrDomCodesetName.Text = ""
                txtbxAttrDomCodesetSource.Text = ""
                txtbxAttrDomUnrepresentable.Text = ""

                ' The reload runs after the model and boxes are cleared, so the controls match the
                ' new type and emptied values.
                LoadEADomains()
                SetChanged(True)
            End If
        End If
    End Sub 'rdobtnAttrDomainEnumerated_MouseClick
#End Region

#Region "Event Procedures for rdobtnAttrDomainRange"
    ''' <summary>
    ''' Same sequence as the Enumerated button, with Ranged as the target type.
    ''' </summary>
    Private Sub rdobtnAttrDomainRange_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnAttrDomainRange.MouseClick
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            ' Acts only when the domain is not already Ranged, so a repeat click keeps its values.
            If _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).DomainType <> FGDCMetadata.EntityAndAttributeClasses.AttributeDomainType.Ranged Then

                ' The type is set before the lists and boxes are cleared and the domain controls
                ' are reloaded.
                _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).DomainType = FGDCMetadata.EntityAndAttributeClasses.AttributeDomainType.Ranged

                'must also blank out the other controls
                _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).EnumeratedDomains.Clear()

                ' Blanking each box also empties the matching model property through its
                ' TextChanged handler, as described for the Enumerated button.
                txtbxAttrDomRangeMin.Text = ""
                txtbxAttrDomRangeMax.Text = ""
                txtbxAttrDomRangeUnitOfMeasure.Text = ""
                txtbxAttrDomRangeMeasureResolution.Text = ""
                txtbxAttrDomCodesetName.Text = ""
                txtbxAttrDomCodesetSource.Text = ""
                txtbxAttrDomUnrepresentable.Text = ""

                ' LoadEADomains then shows the domain under its new Ranged type.
                LoadEADomains()
                SetChanged(True)
            End If
        End If
    End Sub 'rdobtnAttrDomainRange_MouseClick
#End Region

#Region "Event Procedures for rdobtnAttrDomainCodeset"
    ''' <summary>
    ''' Same sequence again, with Codeset as the target type.
    ''' </summary>
    Private Sub rdobtnAttrDomainCodeset_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnAttrDomainCodeset.MouseClick
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            ' A click on Codeset while the domain is already Codeset changes nothing.
            If _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).DomainType <> FGDCMetadata.EntityAndAttributeClasses.AttributeDomainType.Codeset Then

                ' Storing Codeset first lets the later reload pick the controls for that type.
                _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).DomainType = FGDCMetadata.EntityAndAttributeClasses.AttributeDomainType.Codeset

                'must also blank out the other controls
                _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).EnumeratedDomains.Clear()

                ' This clears the codeset name and source as well, both in the boxes and, through
                ' their handlers, in the model.
                txtbxAttrDomRangeMin.Text = ""
                txtbxAttrDomRangeMax.Text = ""
                txtbxAttrDomRangeUnitOfMeasure.Text = ""
                txtbxAttrDomRangeMeasureResolution.Text = ""
                txtbxAttrDomCodesetName.Text = ""
                txtbxAttrDomCodesetSource.Text = ""
                txtbxAttrDomUnrepresentable.Text = ""

                ' Reloads the domain controls and marks the document edited.
                LoadEADomains()
                SetChanged(True)
            End If
        End If
    End Sub 'rdobtnAttrDomainCodeset_MouseClick
#End Region

#Region "Event Procedures for rdobtnAttrDomainUnrepresentable"
    ''' <summary>
    ''' Last of the four type buttons, following the same steps with Unrepresentable as the target.
    ''' </summary>
    Private Sub rdobtnAttrDomainUnrepresentable_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnAttrDomainUnrepresentable.MouseClick
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            ' The inequality test means nothing is cleared when Unrepresentable is already set.
            If _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).DomainType <> FGDCMetadata.EntityAndAttributeClasses.AttributeDomainType.Unrepresentable Then
                ' The new type is stored ahead of the clearing steps.
                _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).DomainType = FGDCMetadata.EntityAndAttributeClasses.AttributeDomainType.Unrepresentable

                'must also blank out the other controls
                _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).EnumeratedDomains.Clear()

                ' Emptying txtbxAttrDomUnrepresentable here also empties UnrepresentableDomain
                ' through its TextChanged handler.
                txtbxAttrDomRangeMin.Text = ""
                txtbxAttrDomRangeMax.Text = ""
                txtbxAttrDomRangeUnitOfMeasure.Text = ""
                txtbxAttrDomRangeMeasureResolution.Text = ""
                txtbxAttrDomCodesetName.Text = ""
                txtbxAttrDomCodesetSource.Text = ""
                txtbxAttrDomUnrepresentable.Text = ""

                ' Reloads the domain controls after the type switch.
                LoadEADomains()
                SetChanged(True)
            End If
        End If
    End Sub 'rdobtnAttrDomainUnrepresentable_MouseClick
#End Region

#Region "Event Procedures for itmslctrCurrAttrDomain"
    ''' <summary>
    ''' The description and attribute positions must be set, because DomainList hangs off the
    ''' selected attribute.
    ''' </summary>
    Private Sub itmslctrCurrAttrDomain_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrAttrDomain.ItemSelected
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' The flag is held only around LoadEADomains.
            _DisableChange = True

            LoadEADomains()

            _DisableChange = False
        End If
    End Sub 'itmslctrCurrAttrDomain_ItemSelected

    Private Sub itmslctrCurrAttrDomain_ItemAdded() Handles itmslctrCurrAttrDomain.ItemAdded
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' The new domain's parent is the selected attribute.
            Dim AttrDomain As New FGDCMetadata.EntityAndAttributeClasses.AttributeDomain(_Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex), _Metadata)

            ' Each new domain starts as Enumerated. A first click on another type button then
            ' passes the inequality test and runs its clearing steps.
            AttrDomain.DomainType = FGDCMetadata.EntityAndAttributeClasses.AttributeDomainType.Enumerated

            ' Appended to the attribute's DomainList and followed immediately by a reload, so the
            ' selector gains a matching last entry.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList.Add(AttrDomain)
            LoadEADomains()
            SetChanged(True)
        End If
    End Sub 'itmslctrCurrAttrDomain_ItemAdded

    Private Sub itmslctrCurrAttrDomain_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrAttrDomain.ItemDeleted
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 Then
            ' The domain selector's index is applied to the selected attribute's DomainList, and
            ' the reload realigns the later entries.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList.RemoveAt(IndexDeleted)

            LoadEADomains()
            SetChanged(True)
        End If
    End Sub 'itmslctrCurrAttrDomain_ItemDeleted
#End Region

#Region "Event Procedures for itmslctrCurrEnumerated"
    Private Sub itmslctrCurrEnumerated_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrEnumerated.ItemSelected
        ' Enumerated items belong to one domain, so three upstream positions must be set before
        ' reloading.
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            _DisableChange = True

            ' LoadEAEnumeratedDomainItems refills the value, definition and source boxes for the
            ' chosen item.
            LoadEAEnumeratedDomainItems()

            _DisableChange = False
        End If
    End Sub 'itmslctrCurrEnumerated_ItemSelected

    Private Sub itmslctrCurrEnumerated_ItemAdded() Handles itmslctrCurrEnumerated.ItemAdded
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            ' The new enumerated item's parent is the selected domain, whatever that domain's
            ' DomainType is at the time.
            Dim EnumDomain As New FGDCMetadata.EntityAndAttributeClasses.AttributeDomainEnumerated(_Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex), _Metadata)

            ' Appended to the domain's EnumeratedDomains list, so it takes the last index.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).EnumeratedDomains.Add(EnumDomain)

            LoadEAEnumeratedDomainItems()
            SetChanged(True)
        End If
    End Sub 'itmslctrCurrEnumerated_ItemAdded

    Private Sub itmslctrCurrEnumerated_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrEnumerated.ItemDeleted
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            ' The enumerated selector's index is applied to the selected domain's
            ' EnumeratedDomains.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).EnumeratedDomains.RemoveAt(IndexDeleted)

            LoadEAEnumeratedDomainItems()
            SetChanged(True)
        End If
    End Sub 'itmslctrCurrEnumerated_ItemDeleted
#End Region

#Region "Event Procedures for txtbxAttrDomainEnumValue"
    Private Sub txtbxAttrDomainEnumValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrDomainEnumValue.TextChanged
        ' All four positions are needed, because the value belongs to one enumerated item four
        ' levels down.
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 And itmslctrCurrEnumerated.SelectedIndex <> -1 Then
            ' Stores the box text as the enumerated item's Value.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).EnumeratedDomains(itmslctrCurrEnumerated.SelectedIndex).Value = txtbxAttrDomainEnumValue.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrDomainEnumValue_TextChanged
#End Region

#Region "Event Procedures for txtbxAttrDomainEnumValueDefinition"
    Private Sub txtbxAttrDomainEnumValueDefinition_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrDomainEnumValueDefinition.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 And itmslctrCurrEnumerated.SelectedIndex <> -1 Then
            ' Stores the text as the same item's ValueDefinition.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).EnumeratedDomains(itmslctrCurrEnumerated.SelectedIndex).ValueDefinition = txtbxAttrDomainEnumValueDefinition.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrDomainEnumValueDefinition_TextChanged
#End Region

#Region "Event Procedures for txtbxAttrDomainEnumValueDefinitionSource"
    Private Sub txtbxAttrDomainEnumValueDefinitionSource_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrDomainEnumValueDefinitionSource.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 And itmslctrCurrEnumerated.SelectedIndex <> -1 Then
            ' Stores the text as the same item's ValueDefinitionSource.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).EnumeratedDomains(itmslctrCurrEnumerated.SelectedIndex).ValueDefinitionSource = txtbxAttrDomainEnumValueDefinitionSource.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrDomainEnumValueDefinitionSource_TextChanged
#End Region

#Region "Event Procedures for txtbxAttrDomRangeMin"
    Private Sub txtbxAttrDomRangeMin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrDomRangeMin.TextChanged
        ' Only three positions are checked here, because range fields belong to the domain itself
        ' rather than to a list item.
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            ' Minimum is written to RangeDomain whatever the domain's DomainType is, and as text
            ' rather than a parsed number.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).RangeDomain.Minimum = txtbxAttrDomRangeMin.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrDomRangeMin_TextChanged
#End Region

#Region "Event Procedures for txtbxAttrDomRangeMax"
    Private Sub txtbxAttrDomRangeMax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrDomRangeMax.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            ' Maximum is stored as text beside Minimum, and the two values are not compared here.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).RangeDomain.Maximum = txtbxAttrDomRangeMax.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrDomRangeMax_TextChanged
#End Region

#Region "Event Procedures for txtbxAttrDomRangeUnitOfMeasure"
    Private Sub txtbxAttrDomRangeUnitOfMeasure_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrDomRangeUnitOfMeasure.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            ' Writes the unit text to the domain's RangeDomain.UnitsOfMeasure.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).RangeDomain.UnitsOfMeasure = txtbxAttrDomRangeUnitOfMeasure.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrDomRangeUnitOfMeasure_TextChanged
#End Region

#Region "Event Procedures for txtbxAttrDomRangeMeasureResolution"
    Private Sub txtbxAttrDomRangeMeasureResolution_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrDomRangeMeasureResolution.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            ' Writes MeasurementResolution as the box text. The KeyPress handler below limits
            ' which keys reach this box.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).RangeDomain.MeasurementResolution = txtbxAttrDomRangeMeasureResolution.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrDomRangeMeasureResolution_TextChanged

    ''' <summary>
    ''' Only digits, the '.' and control characters get through, and other keys are swallowed.
    ''' Typing 2.5 leaves 2.5 in the box, and a '-' cannot be entered. Text pasted
    ''' with Ctrl+V does not pass through KeyPress.
    ''' </summary>
    Private Sub txtbxAttrDomRangeMeasureResolution_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbxAttrDomRangeMeasureResolution.KeyPress
        ' A key is swallowed only when all three tests fail. Char.IsNumber admits any Unicode
        ' numeric character, and the IsControl test keeps Backspace working.
        If Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub 'txtbxAttrDomRangeMeasureResolution_KeyPress
#End Region

#Region "Event Procedures for txtbxAttrDomCodesetName"
    Private Sub txtbxAttrDomCodesetName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrDomCodesetName.TextChanged
        ' Codeset fields hang directly off the selected domain, so three positions suffice.
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            ' Sets the name on the domain's CodesetDomain object.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).CodesetDomain.Name = txtbxAttrDomCodesetName.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrDomCodesetName_TextChanged
#End Region

#Region "Event Procedures for txtbxAttrDomCodesetSource"
    Private Sub txtbxAttrDomCodesetSource_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrDomCodesetSource.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            ' Sets the Source on the same CodesetDomain object as the name handler.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).CodesetDomain.Source = txtbxAttrDomCodesetSource.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrDomCodesetSource_TextChanged
#End Region

#Region "Event Procedures for txtbxAttrDomUnrepresentable"
    Private Sub txtbxAttrDomUnrepresentable_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAttrDomUnrepresentable.TextChanged
        If itmslctrCurrDetailedDescription.SelectedIndex <> -1 And itmslctrCurrAttribute.SelectedIndex <> -1 And itmslctrCurrAttrDomain.SelectedIndex <> -1 Then
            ' UnrepresentableDomain is assigned the text directly, rather than through a property
            ' of a nested object as the range and codeset fields are.
            _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).UnrepresentableDomain = txtbxAttrDomUnrepresentable.Text

            SetChanged(True)
        End If
    End Sub 'txtbxAttrDomUnrepresentable_TextChanged
#End Region

#End Region

End Class 'frmEditMetadata
