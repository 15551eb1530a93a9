' Binds part of the metadata editing form to the in-memory _Metadata model: the used and produced
' source citation abbreviations of a lineage process step, cloud cover, the indirect and direct
' spatial reference, and the entity and attribute descriptions. Initialize and Load routines copy
' model values into controls. The TextChanged, SelectedIndexChanged and item selector handlers
' copy edits back into the model and call SetChanged(True). Item selector controls supply the
' current index into each list, and nested lists are refreshed top-down: each Load routine sets
' the child selector's Maximum before it calls the child's Load routine. Loads run with
' _DisableChange raised before them and lowered after.
Imports mwOpenMetadataManager.frmEditMetadata
Imports mwOpenMetadataManager.Resources

Partial Public Class frmEditMetadata
    Inherits System.Windows.Forms.Form

#Region " Data Quality Section "
#Region " Lineage Section "
#Region " Source Used "
    ''' <summary>
    ''' Writes the edited text into the used-citation slot picked by two selectors: the process
    ''' step, and the abbreviation within that step. If either selector has no selection (-1),
    ''' nothing is stored and the changed flag is left alone. VB's And does not short-circuit, so
    ''' both SelectedIndex values are always read.
    ''' </summary>
    Private Sub txtbxCurrUsedCitationAbbreviation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCurrUsedCitationAbbreviation.TextChanged
        If (itmslctrCurrProcessStep.SelectedIndex <> -1) And (itmslctrCurrUsedCitationAbbrev.SelectedIndex <> -1) Then
            _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).UsedCitationAbbreviations(itmslctrCurrUsedCitationAbbrev.SelectedIndex) = txtbxCurrUsedCitationAbbreviation.Text
            SetChanged(True)
        End If
    End Sub
#End Region
#Region " Source Produced "
    ''' <summary>
    ''' Refreshes the produced-abbreviation controls for the newly selected index. _DisableChange is
    ''' raised around the reload, in the same way as the other Load calls.
    ''' </summary>
    Private Sub itmslctrCurrProducedCitationAbbrev_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrProducedCitationAbbrev.ItemSelected
        _DisableChange = True
        LoadLineageProcessProduced()
        _DisableChange = False
    End Sub

    ''' <summary>
    ''' Appends an empty abbreviation to the current process step and reloads the
    ''' produced-abbreviation controls. With no step selected, the model is not touched.
    ''' </summary>
    Private Sub itmslctrCurrProducedCitationAbbrev_ItemAdded() Handles itmslctrCurrProducedCitationAbbrev.ItemAdded
        If itmslctrCurrProcessStep.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProducedCitationAbbreviations.Add("")
            LoadLineageProcessProduced()
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' IndexDeleted comes from the selector and goes straight to RemoveAt on the current step's
    ''' list, so it must be a valid position in that list. The controls are then reloaded from the
    ''' shortened list.
    ''' </summary>
    Private Sub itmslctrCurrProducedCitationAbbrev_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrProducedCitationAbbrev.ItemDeleted
        If itmslctrCurrProcessStep.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProducedCitationAbbreviations.RemoveAt(IndexDeleted)
            LoadLineageProcessProduced()
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the used-abbreviation handler: both the step selector and the
    ''' produced-abbreviation selector must have a selection before the text is stored.
    ''' </summary>
    Private Sub txtbxCurrProducedCitationAbbreviation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCurrProducedCitationAbbreviation.TextChanged
        If (itmslctrCurrProcessStep.SelectedIndex <> -1) And (itmslctrCurrProducedCitationAbbrev.SelectedIndex <> -1) Then
            _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProducedCitationAbbreviations(itmslctrCurrProducedCitationAbbrev.SelectedIndex) = txtbxCurrProducedCitationAbbreviation.Text
            SetChanged(True)
        End If
    End Sub
#End Region
#End Region
#Region " Cloud Cover Section "
    ''' <summary>
    ''' Fills the cloud cover box from the model. When this assignment changes the text, it raises
    ''' txtbxCloudCover_TextChanged, which copies the same value back and calls SetChanged(True).
    ''' _DisableChange is held True for that span.
    ''' </summary>
    Private Sub InitializeDQCloudCover()
        _DisableChange = True
        'Cloud Cover
        txtbxCloudCover.Text = _Metadata.DataQuality.CloudCover
        _DisableChange = False
    End Sub

    ''' <summary>
    ''' Needs no index guard, unlike the list handlers, because cloud cover is a single value on
    ''' DataQuality. Every text change is stored.
    ''' </summary>
    Private Sub txtbxCloudCover_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCloudCover.TextChanged
        _Metadata.DataQuality.CloudCover = txtbxCloudCover.Text
        SetChanged(True)
    End Sub
#End Region
#End Region
#Region " Spatial Data Organization "
#Region " Indirect Spatial Ref "
    ''' <summary>
    ''' Loads the single indirect spatial reference string. The TextChanged it triggers is bracketed
    ''' by the flag in the same way as in the cloud cover initializer.
    ''' </summary>
    Private Sub InitializeDOIndirect()
        _DisableChange = True
        txtbxIndirectSpatialRef.Text = _Metadata.SpatialDataOrganization.IndirectSpatialReference
        _DisableChange = False
    End Sub

    Private Sub txtbxIndirectSpatialRef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxIndirectSpatialRef.TextChanged
        _Metadata.SpatialDataOrganization.IndirectSpatialReference = txtbxIndirectSpatialRef.Text
        SetChanged(True)
    End Sub
#End Region
#Region " Direct Spatial Ref "
    ''' <summary>
    ''' Sets the method combo first. LoadDirectSpatialRef then chooses which detail group to show
    ''' from the model's ReferenceMethod, not from the combo.
    ''' </summary>
    Private Sub InitializeDODirect()
        _DisableChange = True
        cmbxDirectSpatialRefMethod.Text = _Metadata.SpatialDataOrganization.DirectSpatialReference.ReferenceMethod
        LoadDirectSpatialRef()
        _DisableChange = False
    End Sub
    ''' <summary>
    ''' Shows the detail group that matches ReferenceMethod and blanks the controls of the hidden
    ''' group. "Raster" shows the raster group, and "Vector" or "Point" shows the point/vector
    ''' group. Any other value, including an empty one, hides both groups and blanks everything. For
    ''' example, switching the method from Raster to Point runs the middle branch, empties the four
    ''' raster controls and loads the terms for the current SDTS or VPF mode.
    ''' </summary>
    Private Sub LoadDirectSpatialRef()
        If _Metadata.SpatialDataOrganization.DirectSpatialReference.ReferenceMethod = "Raster" Then
            grpbxRasterObjectInfo.Visible = True
            grpbxPointVectorObjectInfo.Visible = False

            ' Blanks the point/vector side. Setting itmslctrCurrTerm.Maximum to 0 leaves the term
            ' selector with nothing to pick.
            cmbxVPFTopologyLevel.Text = ""
            itmslctrCurrTerm.Maximum = 0
            cmbxPointVectorObjectType.Text = ""
            txtbxPointVectorObjectCount.Text = ""

            ' Row, column and vertical counts are read straight from RasterObjectInformation into
            ' their text boxes.
            cmbxRasterObjectType.Text = _Metadata.SpatialDataOrganization.DirectSpatialReference.RasterObjectInformation.RasterObjectType
            txtbxRasterRowCount.Text = _Metadata.SpatialDataOrganization.DirectSpatialReference.RasterObjectInformation.RowCount
            txtbxRasterColCount.Text = _Metadata.SpatialDataOrganization.DirectSpatialReference.RasterObjectInformation.ColumnCount
            txtbxRasterVertcount.Text = _Metadata.SpatialDataOrganization.DirectSpatialReference.RasterObjectInformation.VerticalCount

        ElseIf _Metadata.SpatialDataOrganization.DirectSpatialReference.ReferenceMethod = "Vector" Or _Metadata.SpatialDataOrganization.DirectSpatialReference.ReferenceMethod = "Point" Then
            grpbxRasterObjectInfo.Visible = False
            grpbxPointVectorObjectInfo.Visible = True

            ' These raster text boxes have TextChanged handlers that pass their text on to the
            ' raster fields of the model. Those handlers therefore also see the blanking done
            ' here.
            cmbxRasterObjectType.Text = ""
            txtbxRasterRowCount.Text = ""
            txtbxRasterColCount.Text = ""
            txtbxRasterVertcount.Text = ""

            ' Point and Vector share one group. The terms shown depend on UsingSDTS, not on which
            ' of the two methods was chosen.
            LoadDirectSpatialRefSDTSorVPF()
        Else
            ' Any other method value hides both groups and blanks every detail control.
            grpbxRasterObjectInfo.Visible = False
            grpbxPointVectorObjectInfo.Visible = False

            cmbxRasterObjectType.Text = ""
            txtbxRasterRowCount.Text = ""
            txtbxRasterColCount.Text = ""
            txtbxRasterVertcount.Text = ""
            cmbxVPFTopologyLevel.Text = ""
            itmslctrCurrTerm.Maximum = 0
            cmbxPointVectorObjectType.Text = ""
            txtbxPointVectorObjectCount.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Sets up the point/vector group for the current term vocabulary. The term selector's Maximum
    ''' is set to the term count first, because LoadDirectSpatialRefVectorTerms picks its empty or
    ''' filled path from that Maximum. SDTS mode shows cmbxPointVectorObjectType and hides the VPF
    ''' topology level and the VPF type combo. VPF mode does the reverse and fills the topology
    ''' level from VPFTopologyLayer. Both radio buttons are set explicitly, so the display agrees
    ''' with UsingSDTS even when this is called from code.
    ''' </summary>
    Private Sub LoadDirectSpatialRefSDTSorVPF()
        itmslctrCurrTerm.Maximum = _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList.Count
        If _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS Then
            rdobtnSDTSTerms.Checked = True
            rdobtnVPFTerms.Checked = False

            grpbxPointVectorTerms.Text = "SDTS"
            lblVPFTopologyLevel.Visible = False
            ' The VPF-only controls are blanked as well as hidden, so no VPF value stays on screen
            ' in SDTS mode.
            cmbxVPFTopologyLevel.Text = ""
            cmbxVPFTopologyLevel.Visible = False
            cmbxPointVectorObjTypeVPF.Text = ""
            cmbxPointVectorObjTypeVPF.Visible = False
            cmbxPointVectorObjectType.Visible = True
        Else
            rdobtnSDTSTerms.Checked = False
            rdobtnVPFTerms.Checked = True

            grpbxPointVectorTerms.Text = "VPF"
            lblVPFTopologyLevel.Visible = True
            cmbxVPFTopologyLevel.Text = _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.VPFTopologyLayer
            cmbxVPFTopologyLevel.Visible = True
            cmbxPointVectorObjTypeVPF.Visible = True
            cmbxPointVectorObjectType.Visible = False
        End If
        LoadDirectSpatialRefVectorTerms()
    End Sub

    ''' <summary>
    ''' Shows the term at the selector's SelectedIndex. With Maximum 0, the type combos and the
    ''' count box are blanked and disabled. Otherwise SelectedIndex is used directly as a TermsList
    ''' index, so it must lie between 0 and Count - 1. Only the type combo of the active vocabulary
    ''' is enabled and filled; the SDTS/VPF loader hides the other one. Example: with two VPF terms
    ''' and index 1 selected, cmbxPointVectorObjTypeVPF and the count box show TermsList(1).
    ''' </summary>
    Private Sub LoadDirectSpatialRefVectorTerms()
        If itmslctrCurrTerm.Maximum = 0 Then
            txtbxPointVectorObjectCount.Text = ""
            txtbxPointVectorObjectCount.Enabled = False
            cmbxPointVectorObjectType.Text = ""
            cmbxPointVectorObjectType.Enabled = False
            cmbxPointVectorObjTypeVPF.Text = ""
            cmbxPointVectorObjTypeVPF.Enabled = False
        Else
            If _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS Then
                cmbxPointVectorObjectType.Enabled = True
                cmbxPointVectorObjectType.Text = _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList(itmslctrCurrTerm.SelectedIndex).TermType
            Else
                cmbxPointVectorObjTypeVPF.Enabled = True
                cmbxPointVectorObjTypeVPF.Text = _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList(itmslctrCurrTerm.SelectedIndex).TermType
            End If
            txtbxPointVectorObjectCount.Enabled = True
            txtbxPointVectorObjectCount.Text = _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList(itmslctrCurrTerm.SelectedIndex).TermCount
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen method before reloading, because LoadDirectSpatialRef reads the method
    ''' from the model, not from the combo.
    ''' </summary>
    Private Sub cmbxDirectSpatialRefMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxDirectSpatialRefMethod.SelectedIndexChanged
        _Metadata.SpatialDataOrganization.DirectSpatialReference.ReferenceMethod = cmbxDirectSpatialRefMethod.Text
        LoadDirectSpatialRef()
        SetChanged(True)
    End Sub

    Private Sub cmbxRasterObjectType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxRasterObjectType.SelectedIndexChanged
        _Metadata.SpatialDataOrganization.DirectSpatialReference.RasterObjectInformation.RasterObjectType = cmbxRasterObjectType.Text
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' Each raster handler copies its control's text into the matching RasterObjectInformation
    ''' field with no guard. Any change to the text reaches the model, including changes made by the
    ''' load routines.
    ''' </summary>
    Private Sub txtbxRasterRowCount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxRasterRowCount.TextChanged
        _Metadata.SpatialDataOrganization.DirectSpatialReference.RasterObjectInformation.RowCount = txtbxRasterRowCount.Text
        SetChanged(True)
    End Sub

    Private Sub txtbxRasterColCount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxRasterColCount.TextChanged
        _Metadata.SpatialDataOrganization.DirectSpatialReference.RasterObjectInformation.ColumnCount = txtbxRasterColCount.Text
        SetChanged(True)
    End Sub

    Private Sub txtbxRasterVertcount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxRasterVertcount.TextChanged
        _Metadata.SpatialDataOrganization.DirectSpatialReference.RasterObjectInformation.VerticalCount = txtbxRasterVertcount.Text
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' Switches the vocabulary from VPF to SDTS. The handler is tied to MouseClick, not
    ''' CheckedChanged, so the Checked assignments in LoadDirectSpatialRefSDTSorVPF do not re-enter
    ''' it. Clicking the option that is already active does nothing. A real switch empties TermsList
    ''' and the VPF topology layer, because stored terms carry the type of the vocabulary that was
    ''' active when they were added. It then redraws the group.
    ''' </summary>
    Private Sub rdobtnSDTSTerms_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnSDTSTerms.MouseClick
        If _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS = False Then
            _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS = True
            _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList.Clear()
            _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.VPFTopologyLayer = ""
            LoadDirectSpatialRefSDTSorVPF()
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' Same switch in the other direction. Only when SDTS is active does a click move to VPF, which
    ''' discards every existing term and the topology layer.
    ''' </summary>
    Private Sub rdobtnVPFTerms_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnVPFTerms.MouseClick
        If _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS Then
            _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS = False
            _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList.Clear()
            _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.VPFTopologyLayer = ""
            LoadDirectSpatialRefSDTSorVPF()
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' The topology level is stored as plain text. It is cleared whenever the vocabulary changes.
    ''' </summary>
    Private Sub cmbxVPFTopologyLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxVPFTopologyLevel.SelectedIndexChanged
        _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.VPFTopologyLayer = cmbxVPFTopologyLevel.Text
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' Redisplays the newly selected term with _DisableChange raised. The term's values come from
    ''' TermsList at the selector's new SelectedIndex.
    ''' </summary>
    Private Sub itmslctrCurrTerm_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrTerm.ItemSelected
        _DisableChange = True
        LoadDirectSpatialRefVectorTerms()
        _DisableChange = False
    End Sub

    ''' <summary>
    ''' Creates a term tagged SDTS or VPF to match the current mode, passing the direct spatial
    ''' reference and the whole metadata object to its constructor, then redisplays the current
    ''' term. The selector's Maximum is not changed here. The redisplay therefore uses whatever
    ''' Maximum and SelectedIndex the selector holds when it raises ItemAdded.
    ''' </summary>
    Private Sub itmslctrCurrTerm_ItemAdded() Handles itmslctrCurrTerm.ItemAdded
        If _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.UsingSDTS Then
            _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList.Add(New mwOpenMetadataManager.FGDCMetadata.DataOrganizationClasses.PointVectorTermsDescription(_Metadata.SpatialDataOrganization.DirectSpatialReference, FGDCMetadata.DataOrganizationClasses.PointVectorTermType.SDTS, _Metadata))
        Else
            _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList.Add(New mwOpenMetadataManager.FGDCMetadata.DataOrganizationClasses.PointVectorTermsDescription(_Metadata.SpatialDataOrganization.DirectSpatialReference, FGDCMetadata.DataOrganizationClasses.PointVectorTermType.VPF, _Metadata))
        End If
        LoadDirectSpatialRefVectorTerms()
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' Unlike the other term handlers, this one has no selection guard: IndexDeleted goes straight
    ''' to RemoveAt.
    ''' </summary>
    Private Sub itmslctrCurrTerm_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrTerm.ItemDeleted
        _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList.RemoveAt(IndexDeleted)
        LoadDirectSpatialRefVectorTerms()
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' SDTS type combo. With no term selected (-1), the choice is not stored.
    ''' </summary>
    Private Sub cmbxPointVectorObjectType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxPointVectorObjectType.SelectedIndexChanged
        If itmslctrCurrTerm.SelectedIndex <> -1 Then
            _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList(itmslctrCurrTerm.SelectedIndex).TermType = cmbxPointVectorObjectType.Text
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' VPF counterpart of the SDTS combo handler. Both write the same TermType field, and only one
    ''' of the two combos is visible at a time.
    ''' </summary>
    Private Sub cmbxPointVectorObjTypeVPF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxPointVectorObjTypeVPF.SelectedIndexChanged
        If itmslctrCurrTerm.SelectedIndex <> -1 Then
            _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList(itmslctrCurrTerm.SelectedIndex).TermType = cmbxPointVectorObjTypeVPF.Text
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' Stores the count text for the selected term. With no selection, the text is ignored.
    ''' </summary>
    Private Sub txtbxPointVectorObjectCount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPointVectorObjectCount.TextChanged
        If itmslctrCurrTerm.SelectedIndex <> -1 Then
            _Metadata.SpatialDataOrganization.DirectSpatialReference.PointVectorObjectInformation.TermsList(itmslctrCurrTerm.SelectedIndex).TermCount = txtbxPointVectorObjectCount.Text
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for the count box. A key is swallowed unless it is a number character or a
    ''' control character, so Backspace and other editing keys still work. Char.IsNumber accepts any
    ''' Unicode numeric character, not only 0 to 9.
    ''' </summary>
    Private Sub txtbxPointVectorObjectCount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbxPointVectorObjectCount.KeyPress
        If (Char.IsNumber(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False) Then
            e.Handled = True
        End If
    End Sub
#End Region
#End Region
#Region " Entity and Attribute Section "
    ''' <summary>
    ''' Entry point for the entity and attribute tab. It sets the description selector's Maximum to
    ''' the number of detailed descriptions, then runs the whole cascade of loads beneath it.
    ''' </summary>
    Private Sub InitializeEADetailed()
        _DisableChange = True
        itmslctrCurrDetailedDescription.Maximum = _Metadata.EntityAndAttribute.DetailedDescriptions.Count
        LoadEADetaileds()
        _DisableChange = False
    End Sub
    ''' <summary>
    ''' First level of a four-level cascade: description, attribute, then dates and domains, then
    ''' enumerated values. In the empty case, the attribute selector is zeroed before
    ''' LoadEAAttributes runs, so every level below takes its own empty path and ends blank and
    ''' disabled. Otherwise the entity fields come from DetailedDescriptions(SelectedIndex), and the
    ''' attribute selector's Maximum is set to that entity's attribute count before attributes load.
    ''' Example: three descriptions, with the second selected and holding no attributes, give filled
    ''' entity boxes but a disabled attribute tab.
    ''' </summary>
    Private Sub LoadEADetaileds()
        If itmslctrCurrDetailedDescription.Maximum = 0 Then
            txtbxEntityLabel.Text = ""
            txtbxEntityLabel.Enabled = False
            txtbxEntityDefinition.Text = ""
            txtbxEntityDefinition.Enabled = False
            txtbxEntityDefinitionSource.Text = ""
            txtbxEntityDefinitionSource.Enabled = False

            itmslctrCurrAttribute.Maximum = 0
            itmslctrCurrAttribute.Enabled = False
            LoadEAAttributes()
            ' The entity tab control is disabled last, after the nested loads have cleared their
            ' controls.
            tbctrlDetailEntities.Enabled = False
        Else
            tbctrlDetailEntities.Enabled = True

            txtbxEntityLabel.Enabled = True
            txtbxEntityLabel.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).EntityType.Label
            txtbxEntityDefinition.Enabled = True
            txtbxEntityDefinition.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).EntityType.Definition
            txtbxEntityDefinitionSource.Enabled = True
            txtbxEntityDefinitionSource.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).EntityType.DefinitionSource

            itmslctrCurrAttribute.Enabled = True
            itmslctrCurrAttribute.Maximum = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes.Count
            LoadEAAttributes()
        End If
    End Sub
    ''' <summary>
    ''' Second level. With no attributes, every general attribute field is blanked and disabled, and
    ''' both child selectors are zeroed before their own loads, which then take their empty paths.
    ''' With attributes, each field is read from Attributes(SelectedIndex) of the current
    ''' description. Both selectors must therefore hold valid indexes whenever their Maximum is
    ''' above zero. Dates and domains are independent siblings: each selector's Maximum is set from
    ''' its own list count just before its load.
    ''' </summary>
    Private Sub LoadEAAttributes()
        If itmslctrCurrAttribute.Maximum = 0 Then
            txtbxAttrGeneralLabel.Text = ""
            txtbxAttrGeneralLabel.Enabled = False
            txtbxAttrGeneralDefinition.Text = ""
            txtbxAttrGeneralDefinition.Enabled = False
            txtbxAttrGeneralDefinitionSource.Text = ""
            txtbxAttrGeneralDefinitionSource.Enabled = False
            txtbxAttrGeneralValueAccuracy.Text = ""
            txtbxAttrGeneralValueAccuracy.Enabled = False
            txtbxAttrGeneralValueAccuracyExplanation.Text = ""
            txtbxAttrGeneralValueAccuracyExplanation.Enabled = False
            cmbxAttrGeneralMeasurementFrequency.Text = ""
            cmbxAttrGeneralMeasurementFrequency.Enabled = False
            itmslctrCurrAttrDate.Maximum = 0
            itmslctrCurrAttrDate.Enabled = False
            LoadEADates()
            itmslctrCurrAttrDomain.Maximum = 0
            itmslctrCurrAttrDomain.Enabled = False
            LoadEADomains()
            tbctrlAttribute.Enabled = False
        Else
            tbctrlAttribute.Enabled = True
            txtbxAttrGeneralLabel.Enabled = True
            txtbxAttrGeneralLabel.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).Label
            txtbxAttrGeneralDefinition.Enabled = True
            txtbxAttrGeneralDefinition.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).Definition
            txtbxAttrGeneralDefinitionSource.Enabled = True
            txtbxAttrGeneralDefinitionSource.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DefinitionSource
            txtbxAttrGeneralValueAccuracy.Enabled = True
            txtbxAttrGeneralValueAccuracy.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).AccuracyInformation.Value
            txtbxAttrGeneralValueAccuracyExplanation.Enabled = True
            txtbxAttrGeneralValueAccuracyExplanation.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).AccuracyInformation.Explanation
            cmbxAttrGeneralMeasurementFrequency.Enabled = True
            cmbxAttrGeneralMeasurementFrequency.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).MeasurementFrequency
            itmslctrCurrAttrDate.Enabled = True
            itmslctrCurrAttrDate.Maximum = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DateList.Count
            LoadEADates()
            itmslctrCurrAttrDomain.Enabled = True
            itmslctrCurrAttrDomain.Maximum = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList.Count
            LoadEADomains()
        End If
    End Sub
    ''' <summary>
    ''' Third level, for dates. Shows BeginningDate and EndingDate of the DateList entry at the date
    ''' selector's index, or blanks and disables both boxes when the list is empty.
    ''' </summary>
    Private Sub LoadEADates()
        If itmslctrCurrAttrDate.Maximum = 0 Then
            txtbxAttrDatesBeginningDate.Text = ""
            txtbxAttrDatesBeginningDate.Enabled = False
            txtbxAttrDatesEndingDate.Text = ""
            txtbxAttrDatesEndingDate.Enabled = False
        Else
            txtbxAttrDatesBeginningDate.Enabled = True
            txtbxAttrDatesBeginningDate.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DateList(itmslctrCurrAttrDate.SelectedIndex).BeginningDate
            txtbxAttrDatesEndingDate.Enabled = True
            txtbxAttrDatesEndingDate.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DateList(itmslctrCurrAttrDate.SelectedIndex).EndingDate
        End If
    End Sub
    ''' <summary>
    ''' Third level, for domains. With no domains, Enumerated is checked but every option is
    ''' disabled, all range, codeset and unrepresentable boxes are blanked, and the enumerated
    ''' selector is zeroed before its load. With domains, the options are enabled and only the
    ''' controls for the current domain's DomainType are filled. Boxes for the other types keep
    ''' their previous contents but sit in hidden groups.
    ''' </summary>
    Private Sub LoadEADomains()
        If itmslctrCurrAttrDomain.Maximum = 0 Then
            rdobtnAttrDomainEnumerated.Checked = True
            rdobtnAttrDomainEnumerated.Enabled = False
            rdobtnAttrDomainRange.Enabled = False
            rdobtnAttrDomainCodeset.Enabled = False
            rdobtnAttrDomainUnrepresentable.Enabled = False

            txtbxAttrDomRangeMin.Text = ""
            txtbxAttrDomRangeMin.Enabled = False
            txtbxAttrDomRangeMax.Text = ""
            txtbxAttrDomRangeMax.Enabled = False
            txtbxAttrDomRangeUnitOfMeasure.Text = ""
            txtbxAttrDomRangeUnitOfMeasure.Enabled = False
            txtbxAttrDomRangeMeasureResolution.Text = ""
            txtbxAttrDomRangeMeasureResolution.Enabled = False

            txtbxAttrDomCodesetName.Text = ""
            txtbxAttrDomCodesetName.Enabled = False
            txtbxAttrDomCodesetSource.Text = ""
            txtbxAttrDomCodesetSource.Enabled = False

            txtbxAttrDomUnrepresentable.Text = ""
            txtbxAttrDomUnrepresentable.Enabled = False

            itmslctrCurrEnumerated.Maximum = 0
            itmslctrCurrEnumerated.Enabled = False

            LoadEAEnumeratedDomainItems()
        Else
            rdobtnAttrDomainEnumerated.Enabled = True
            rdobtnAttrDomainRange.Enabled = True
            rdobtnAttrDomainCodeset.Enabled = True
            rdobtnAttrDomainUnrepresentable.Enabled = True

            ' The DomainType of the selected domain picks which radio button is checked and which
            ' fields are loaded. Example: a Ranged domain checks the range option and fills
            ' minimum, maximum, units and resolution from RangeDomain.
            Select Case _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).DomainType
                Case FGDCMetadata.EntityAndAttributeClasses.AttributeDomainType.Enumerated
                    rdobtnAttrDomainEnumerated.Checked = True
                    itmslctrCurrEnumerated.Enabled = True

                    ' Enumerated domains nest one level further. The enumerated selector's Maximum
                    ' is set from the EnumeratedDomains count before LoadEAEnumeratedDomainItems
                    ' reads from it.
                    itmslctrCurrEnumerated.Maximum = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).EnumeratedDomains.Count

                    LoadEAEnumeratedDomainItems()
                Case FGDCMetadata.EntityAndAttributeClasses.AttributeDomainType.Ranged
                    rdobtnAttrDomainRange.Checked = True

                    txtbxAttrDomRangeMin.Enabled = True
                    txtbxAttrDomRangeMin.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).RangeDomain.Minimum
                    txtbxAttrDomRangeMax.Enabled = True
                    txtbxAttrDomRangeMax.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).RangeDomain.Maximum
                    txtbxAttrDomRangeUnitOfMeasure.Enabled = True
                    txtbxAttrDomRangeUnitOfMeasure.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).RangeDomain.UnitsOfMeasure
                    txtbxAttrDomRangeMeasureResolution.Enabled = True
                    txtbxAttrDomRangeMeasureResolution.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).RangeDomain.MeasurementResolution
                Case FGDCMetadata.EntityAndAttributeClasses.AttributeDomainType.Codeset
                    rdobtnAttrDomainCodeset.Checked = True

                    txtbxAttrDomCodesetName.Enabled = True
                    txtbxAttrDomCodesetName.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).CodesetDomain.Name
                    txtbxAttrDomCodesetSource.Enabled = True
                    txtbxAttrDomCodesetSource.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).CodesetDomain.Source
                Case FGDCMetadata.EntityAndAttributeClasses.AttributeDomainType.Unrepresentable
                    rdobtnAttrDomainUnrepresentable.Checked = True

                    txtbxAttrDomUnrepresentable.Enabled = True
                    ' UnrepresentableDomain is a single value on the domain and is shown directly
                    ' in its box.
                    txtbxAttrDomUnrepresentable.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).UnrepresentableDomain
            End Select
        End If

        ' Group visibility follows whichever option ended up checked, on both the empty and the
        ' filled path. In the empty case that is the Enumerated group, whose selector and fields
        ' were just blanked.
        grpbxAttrDomainEnumerated.Visible = rdobtnAttrDomainEnumerated.Checked
        grpbxAttrDomainRange.Visible = rdobtnAttrDomainRange.Checked
        grpbxAttrDomainCodeset.Visible = rdobtnAttrDomainCodeset.Checked
        grpbxAttrDomainUnrepresentable.Visible = rdobtnAttrDomainUnrepresentable.Checked
    End Sub
    ''' <summary>
    ''' Deepest level. Shows Value, ValueDefinition and ValueDefinitionSource of the selected
    ''' enumerated item, reached through all four selector indexes. When there are no items, the
    ''' three boxes are blanked and disabled.
    ''' </summary>
    Private Sub LoadEAEnumeratedDomainItems()
        If itmslctrCurrEnumerated.Maximum = 0 Then
            txtbxAttrDomainEnumValue.Text = ""
            txtbxAttrDomainEnumValue.Enabled = False
            txtbxAttrDomainEnumValueDefinition.Text = ""
            txtbxAttrDomainEnumValueDefinition.Enabled = False
            txtbxAttrDomainEnumValueDefinitionSource.Text = ""
            txtbxAttrDomainEnumValueDefinitionSource.Enabled = False
        Else
            txtbxAttrDomainEnumValue.Enabled = True
            txtbxAttrDomainEnumValue.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).EnumeratedDomains(itmslctrCurrEnumerated.SelectedIndex).Value
            txtbxAttrDomainEnumValueDefinition.Enabled = True
            txtbxAttrDomainEnumValueDefinition.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).EnumeratedDomains(itmslctrCurrEnumerated.SelectedIndex).ValueDefinition
            txtbxAttrDomainEnumValueDefinitionSource.Enabled = True
            txtbxAttrDomainEnumValueDefinitionSource.Text = _Metadata.EntityAndAttribute.DetailedDescriptions(itmslctrCurrDetailedDescription.SelectedIndex).Attributes(itmslctrCurrAttribute.SelectedIndex).DomainList(itmslctrCurrAttrDomain.SelectedIndex).EnumeratedDomains(itmslctrCurrEnumerated.SelectedIndex).ValueDefinitionSource
        End If
    End Sub
    ''' <summary>
    ''' Selecting another detailed description reloads the whole cascade from that description down,
    ''' with _DisableChange raised.
    ''' </summary>
    Private Sub itmslctrCurrDetailedDescription_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrDetailedDescription.ItemSelected
        _DisableChange = True
        LoadEADetaileds()
        _DisableChange = False
    End Sub
#End Region

End Class
