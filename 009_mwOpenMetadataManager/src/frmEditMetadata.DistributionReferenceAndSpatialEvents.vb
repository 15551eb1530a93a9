' Keeps the edit form's distribution time-period, metadata-reference and spatial-reference
' controls in step with the _Metadata object model. Initialize and Load routines copy values from
' the model into the controls, and Initialize routines and most ItemSelected handlers raise
' _DisableChange around that copying. TextChanged and SelectedIndexChanged handlers copy each edit
' back into the model and call SetChanged(True). Repeating lists (time periods, extensions, online
' linkages, vertical resolutions) use item-selector controls: the form sets a selector's Maximum
' from the collection count, and the selector's ItemSelected, ItemAdded and ItemDeleted events
' pick, append to or remove from that collection before the matching loader refreshes the detail
' boxes from the selector's SelectedIndex.
Imports mwOpenMetadataManager.FGDCMetadata
Imports mwOpenMetadataManager.FGDCMetadata.Shared.SingleValueLists
Imports mwOpenMetadataManager.FGDCMetadata.Shared.ContactClasses
Imports mwOpenMetadataManager.FGDCMetadata.Shared.TimePeriodClasses
Imports mwOpenMetadataManager.FGDCMetadata.SpatialReferenceClasses
Imports mwOpenMetadataManager.FGDCMetadata.Shared
Imports mwOpenMetadataManagerControls

Partial Public Class frmEditMetadata
    Inherits System.Windows.Forms.Form

#Region "Distribution Events"

    ''' <summary>
    ''' Uses MouseClick rather than CheckedChanged, so only a user's click switches the mode, and
    ''' setting Checked from code during a load does not. The type test makes a repeat click on a
    ''' period that is already multiple do nothing, so its dates are not wiped. Switching clears
    ''' every existing period, and LoadDistTimePeriod then redraws the controls for the now-empty
    ''' list.
    ''' </summary>
    Private Sub rdobtnDistMultDateTime_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles rdobtnDistMultDateTime.MouseClick
        If itmslctrCurrDistribution.SelectedIndex <> -1 AndAlso _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriodType <> TimePeriodInfo.TimePeriodTypes.MultipleDateTimes Then
            _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriodType = TimePeriodInfo.TimePeriodTypes.MultipleDateTimes
            _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods.Clear()
            LoadDistTimePeriod()
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' Entry 0 holds the single date. The start-date handler below writes the same entry when the
    ''' range button is checked. There is no Count check, unlike the stop handlers, so entry 0 must
    ''' already exist whenever the single button is checked.
    ''' </summary>
    Private Sub cmbxSingDistDate_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxSingDistDate.TextChanged
        If itmslctrCurrDistribution.SelectedIndex <> -1 AndAlso rdobtnDistSingDateTime.Checked Then
            _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(0).CalendarDate = cmbxSingDistDate.Text
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' Same entry and guard as the single-date handler: the time of day goes into entry 0 only
    ''' while single mode is checked.
    ''' </summary>
    Private Sub cmbxSingDistTime_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxSingDistTime.TextChanged
        If itmslctrCurrDistribution.SelectedIndex <> -1 AndAlso rdobtnDistSingDateTime.Checked Then
            _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(0).TimeOfDay = cmbxSingDistTime.Text
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' A range keeps its start in entry 0 and its stop in entry 1, so the start date lands in the
    ''' same object the single mode uses. No Count check is made here, so entry 0 must exist while
    ''' the range button is checked.
    ''' </summary>
    Private Sub cmbxStartDistDate_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxStartDistDate.TextChanged
        If itmslctrCurrDistribution.SelectedIndex <> -1 AndAlso rdobtnDistRangeDateTime.Checked Then
            _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(0).CalendarDate = cmbxStartDistDate.Text
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' Start time of the range, also stored in entry 0.
    ''' </summary>
    Private Sub cmbxStartDistTime_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxStartDistTime.TextChanged
        If itmslctrCurrDistribution.SelectedIndex <> -1 AndAlso rdobtnDistRangeDateTime.Checked Then
            _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(0).TimeOfDay = cmbxStartDistTime.Text
            SetChanged(True)
        End If
    End Sub

    Private Sub cmbxStopDistDate_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxStopDistDate.TextChanged
        ' The Count check skips the write when there is no stop entry at index 1, instead of
        ' failing on the index. Each box writes only while its type's radio button is checked, so
        ' the load's blanking of the other types' boxes leaves the dates as they are.
        If itmslctrCurrDistribution.SelectedIndex <> -1 AndAlso rdobtnDistRangeDateTime.Checked AndAlso _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods.Count > 1 Then
            _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(1).CalendarDate = cmbxStopDistDate.Text
            SetChanged(True)
        End If
    End Sub

    Private Sub cmbxStopDistTime_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxStopDistTime.TextChanged
        ' Mirrors the stop-date handler and writes entry 1 only when the list has at least two
        ' entries. For example, a range holding only a start (Count = 1) ignores stop-time edits.
        If itmslctrCurrDistribution.SelectedIndex <> -1 AndAlso rdobtnDistRangeDateTime.Checked AndAlso _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods.Count > 1 Then
            _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(1).TimeOfDay = cmbxStopDistTime.Text
            SetChanged(True)
        End If
    End Sub

    Private Sub itmslctrCurrDistDateTime_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrDistDateTime.ItemSelected
        ' Picking a different date only changes which entry is shown, so the reload runs with
        ' _DisableChange raised and calls no SetChanged.
        _DisableChange = True
        LoadDistTimeMultiples()
        _DisableChange = False
    End Sub

    Private Sub itmslctrCurrDistDateTime_ItemAdded() Handles itmslctrCurrDistDateTime.ItemAdded
        ' Appends a blank date and time to the current distribution's list. There is no -1 check
        ' on the distribution selector here, so a distribution has to be selected when the add
        ' event arrives.
        _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.AddTimePeriod("", "")
        LoadDistTimeMultiples()
        SetChanged(True)
    End Sub

    Private Sub itmslctrCurrDistDateTime_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrDistDateTime.ItemDeleted
        ' IndexDeleted comes from the selector and is used as a position in TimePeriods, so the
        ' selector's items and the list must stay in the same order.
        _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods.RemoveAt(IndexDeleted)
        LoadDistTimeMultiples()
        SetChanged(True)
    End Sub

    Private Sub cmbxMultDistDate_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxMultDistDate.TextChanged
        ' Both selectors must point at real entries before the write. The date-time index picks
        ' which of the multiple periods receives the text.
        If itmslctrCurrDistribution.SelectedIndex <> -1 And itmslctrCurrDistDateTime.SelectedIndex <> -1 Then
            _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(itmslctrCurrDistDateTime.SelectedIndex).CalendarDate = cmbxMultDistDate.Text
            SetChanged(True)
        End If
    End Sub

    Private Sub cmbxMultDistTime_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxMultDistTime.TextChanged
        ' Same index pair as the date handler above, writing the time of day instead.
        If itmslctrCurrDistribution.SelectedIndex <> -1 And itmslctrCurrDistDateTime.SelectedIndex <> -1 Then
            _Metadata.Distributions(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(itmslctrCurrDistDateTime.SelectedIndex).TimeOfDay = cmbxMultDistTime.Text
            SetChanged(True)
        End If
    End Sub

#End Region

#Region "Metadata Reference Events"

#Region "Metadata Reference - General"

    'InitializeMRGeneral initially loads and synchonizes the form with the "databound" data.
    Private Sub InitializeMRGeneral()

        ' Stays raised for the whole fill, so the TextChanged handlers that the assignments below
        ' set off run while a load is flagged. It is cleared only after the last control is
        ' filled.
        _DisableChange = True

        txtbxMetadataDate.Text = _Metadata.Reference.MetadataDate
        txtbxMetadataReviewDate.Text = _Metadata.Reference.ReviewDate
        txtbxMetadataFutureReviewDate.Text = _Metadata.Reference.FutureReviewDate
        cmbxMetadataStandardName.Text = _Metadata.Reference.StandardName
        txtbxMetadataStandardVersion.Text = _Metadata.Reference.StandardVersion

        cmbxMetadataTimeConvention.Text = _Metadata.Reference.TimeConvention

        ' The single contact box shows the person for a person-primary contact, the organization
        ' for an organization-primary one, and nothing for any other type.
        ' btnMetadataContact_Click repeats this choice after the contact is edited.
        If _Metadata.Reference.Contact.ContactType = ContactType.PersonPrimary Then
            txtbxMetadataContact.Text = _Metadata.Reference.Contact.Person
        ElseIf _Metadata.Reference.Contact.ContactType = ContactType.OrgPrimary Then
            txtbxMetadataContact.Text = _Metadata.Reference.Contact.Organization
        Else
            txtbxMetadataContact.Text = ""
        End If

        txtbxMetadataAccessConstraints.Text = _Metadata.Reference.AccessConstraints
        txtbxMetadataUseConstraints.Text = _Metadata.Reference.UseConstraints
        txtbxMetadataSecClassificationSystem.Text = _Metadata.Reference.SecurityInformation.ClassificationSystem
        cmbxMetadataSecClassification.Text = _Metadata.Reference.SecurityInformation.Classification
        txtbxMetadataSecurityHandlingInformation.Text = _Metadata.Reference.SecurityInformation.HandlingDescription

        _DisableChange = False

    End Sub

    'Individual events for text box/combo box changes
    Private Sub txtbxMetadataDate_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxMetadataDate.TextChanged
        ' Each reference field holds one value, so these handlers write straight to
        ' _Metadata.Reference without any index check.
        _Metadata.Reference.MetadataDate = txtbxMetadataDate.Text
        SetChanged(True)
    End Sub
    Private Sub txtbxMetadataReviewDate_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxMetadataReviewDate.TextChanged
        _Metadata.Reference.ReviewDate = txtbxMetadataReviewDate.Text
        SetChanged(True)
    End Sub
    Private Sub txtbxMetadataFutureReviewDate_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxMetadataFutureReviewDate.TextChanged
        _Metadata.Reference.FutureReviewDate = txtbxMetadataFutureReviewDate.Text
        SetChanged(True)
    End Sub
    Private Sub cmbxMetadataStandardName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxMetadataStandardName.TextChanged
        _Metadata.Reference.StandardName = cmbxMetadataStandardName.Text
        SetChanged(True)
    End Sub
    Private Sub txtbxMetadataStandardVersion_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxMetadataStandardVersion.TextChanged
        _Metadata.Reference.StandardVersion = txtbxMetadataStandardVersion.Text
        SetChanged(True)
    End Sub
    Private Sub cmbxMetadataTimeConvention_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxMetadataTimeConvention.SelectedIndexChanged
        ' Listens to SelectedIndexChanged, not TextChanged, so the value is written when a list
        ' item is chosen rather than on each keystroke.
        _Metadata.Reference.TimeConvention = cmbxMetadataTimeConvention.Text
        SetChanged(True)
    End Sub

    Private Sub btnMetadataContact_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMetadataContact.Click
        Dim contactForm As New frmContact
        ' The dialog is handed the model's own Contact object, with the whole metadata passed as
        ' Base.
        contactForm.Contact = _Metadata.Reference.Contact
        contactForm.Base = _Metadata
        ' Nothing is refreshed or flagged when the dialog is cancelled or reports no change. On OK
        ' with a change, the box is rebuilt from _Metadata.Reference.Contact, so it shows whatever
        ' that object holds once the dialog has closed.
        If contactForm.ShowDialog = DialogResult.OK Then
            If contactForm.HasChanged = True Then
                If _Metadata.Reference.Contact.ContactType = ContactType.PersonPrimary Then
                    txtbxMetadataContact.Text = _Metadata.Reference.Contact.Person
                ElseIf _Metadata.Reference.Contact.ContactType = ContactType.OrgPrimary Then
                    txtbxMetadataContact.Text = _Metadata.Reference.Contact.Organization
                Else
                    txtbxMetadataContact.Text = ""
                End If
                SetChanged(True)
            End If
        End If
    End Sub

    Private Sub txtbxMetadataAccessConstraints_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxMetadataAccessConstraints.TextChanged
        _Metadata.Reference.AccessConstraints = txtbxMetadataAccessConstraints.Text
        SetChanged(True)
    End Sub
    Private Sub txtbxMetadataUseConstraints_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxMetadataUseConstraints.TextChanged
        _Metadata.Reference.UseConstraints = txtbxMetadataUseConstraints.Text
        SetChanged(True)
    End Sub
    Private Sub txtbxMetadataSecClassificationSystem_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxMetadataSecClassificationSystem.TextChanged
        _Metadata.Reference.SecurityInformation.ClassificationSystem = txtbxMetadataSecClassificationSystem.Text
        SetChanged(True)
    End Sub
    Private Sub cmbxMetadataSecClassification_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxMetadataSecClassification.TextChanged
        ' Unlike the time convention, the classification combo writes on every text change, so
        ' typed values are stored as well as list picks.
        _Metadata.Reference.SecurityInformation.Classification = cmbxMetadataSecClassification.Text
        SetChanged(True)
    End Sub
    Private Sub txtbxMetadataSecurityHandlingInformation_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxMetadataSecurityHandlingInformation.TextChanged
        _Metadata.Reference.SecurityInformation.HandlingDescription = txtbxMetadataSecurityHandlingInformation.Text
        SetChanged(True)
    End Sub

#End Region

#Region "Metadata Reference - Extensions"

    'InitializeMRExtensions initially loads and synchonizes the form with the "databound" data.
    Private Sub InitializeMRExtensions()

        _DisableChange = True

        ' The extension count is passed to the selector here. The fields for the current
        ' profile are filled by LoadMRExtensions.
        itmslctrCurrMetadataExtension.Maximum = _Metadata.Reference.Extensions.Count
        LoadMRExtensions()

        _DisableChange = False

    End Sub

    'LoadMRExtensions loads all the data necessary for the ctrlExtensions control for the current profile
    Private Sub LoadMRExtensions()
        ' Maximum holds the extension count passed in by InitializeMRExtensions. With no
        ' extensions, the profile-name box and the linkage selector are blanked and disabled. The
        ' linkage Maximum is zeroed before LoadMRExtensionLinkages runs, so that routine takes its
        ' empty branch and clears the linkage box as well.
        If itmslctrCurrMetadataExtension.Maximum = 0 Then
            txtbxProfileName.Text = ""
            txtbxProfileName.Enabled = False
            itmslctrCurrLinkage.Maximum = 0
            itmslctrCurrLinkage.Enabled = False
            LoadMRExtensionLinkages()
        Else
            txtbxProfileName.Enabled = True
            txtbxProfileName.Text = _Metadata.Reference.Extensions.Item(itmslctrCurrMetadataExtension.SelectedIndex).ProfileName
            itmslctrCurrLinkage.Enabled = True
            ' The linkage Maximum must be set before LoadMRExtensionLinkages, which branches on
            ' it. An extension with no linkages gives 0, so the linkage box is cleared and
            ' disabled while the linkage selector stays enabled for adding one.
            itmslctrCurrLinkage.Maximum = _Metadata.Reference.Extensions.Item(itmslctrCurrMetadataExtension.SelectedIndex).OnlineLinkages.Count
            LoadMRExtensionLinkages()
        End If
    End Sub

    Private Sub LoadMRExtensionLinkages()
        ' Linkages are plain strings. They are indexed by the linkage selector's SelectedIndex
        ' within the extension that the extension selector picks.
        If itmslctrCurrLinkage.Maximum = 0 Then
            txtbxCurrLinkage.Text = ""
            txtbxCurrLinkage.Enabled = False
        Else
            txtbxCurrLinkage.Enabled = True
            txtbxCurrLinkage.Text = _Metadata.Reference.Extensions.Item(itmslctrCurrMetadataExtension.SelectedIndex).OnlineLinkages(itmslctrCurrLinkage.SelectedIndex)
        End If
    End Sub

    Private Sub itmslctrCurrMetadataExtension_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrMetadataExtension.ItemSelected
        _DisableChange = True
        LoadMRExtensions()
        _DisableChange = False
    End Sub

    Private Sub itmslctrCurrMetadataExtension_ItemAdded() Handles itmslctrCurrMetadataExtension.ItemAdded
        ' The new extension is built from the reference and the whole metadata and appended at the
        ' end of the list. The reload then fills the fields for the selector's current index.
        Dim newExtension As New ReferenceClasses.Extension(_Metadata.Reference, _Metadata)
        _Metadata.Reference.Extensions.Add(newExtension)
        LoadMRExtensions()
        SetChanged(True)
    End Sub

    Private Sub itmslctrCurrMetadataExtension_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrMetadataExtension.ItemDeleted
        ' IndexDeleted is used as a position in Extensions, so selector order and list order must
        ' match. The reload then refills the profile name and linkages for whichever index is
        ' selected afterwards.
        _Metadata.Reference.Extensions.RemoveAt(IndexDeleted)
        LoadMRExtensions()
        SetChanged(True)
    End Sub

    Private Sub txtbxProfileName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxProfileName.TextChanged
        ' Skips the write when no extension is selected, because there is then no profile to hold
        ' the name.
        If itmslctrCurrMetadataExtension.SelectedIndex <> -1 Then
            _Metadata.Reference.Extensions.Item(itmslctrCurrMetadataExtension.SelectedIndex).ProfileName = txtbxProfileName.Text
            SetChanged(True)
        End If
    End Sub

    Private Sub itmslctrCurrLinkage_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrLinkage.ItemSelected
        ' Linkage handlers do nothing unless an extension is selected, since each linkage belongs
        ' to the extension at that index.
        If itmslctrCurrMetadataExtension.SelectedIndex <> -1 Then
            _DisableChange = True
            LoadMRExtensionLinkages()
            _DisableChange = False
        End If
    End Sub

    Private Sub itmslctrCurrLinkage_ItemAdded() Handles itmslctrCurrLinkage.ItemAdded
        If itmslctrCurrMetadataExtension.SelectedIndex <> -1 Then
            ' Appends an empty linkage string to the selected extension and reloads the linkage
            ' box.
            _Metadata.Reference.Extensions.Item(itmslctrCurrMetadataExtension.SelectedIndex).OnlineLinkages.Add("")
            LoadMRExtensionLinkages()
            SetChanged(True)
        End If
    End Sub

    Private Sub itmslctrCurrLinkage_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrLinkage.ItemDeleted
        If itmslctrCurrMetadataExtension.SelectedIndex <> -1 Then
            _Metadata.Reference.Extensions.Item(itmslctrCurrMetadataExtension.SelectedIndex).OnlineLinkages.RemoveAt(IndexDeleted)
            LoadMRExtensionLinkages()
            SetChanged(True)
        End If
    End Sub

    Private Sub txtbxCurrLinkage_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxCurrLinkage.TextChanged
        ' Both indexes must be set: the extension index picks the list, and the linkage index
        ' picks which string the text replaces.
        If itmslctrCurrMetadataExtension.SelectedIndex <> -1 And itmslctrCurrLinkage.SelectedIndex <> -1 Then
            _Metadata.Reference.Extensions.Item(itmslctrCurrMetadataExtension.SelectedIndex).OnlineLinkages.Item(itmslctrCurrLinkage.SelectedIndex) = txtbxCurrLinkage.Text
            SetChanged(True)
        End If
    End Sub

#End Region

#End Region

#Region "Spatial Reference Events"

#Region "Spatial Reference - General"

    'InitializeSRHorizontal initially loads and synchonizes the form with the "databound" data.
    Private Sub InitializeSRHorizontal()
        _DisableChange = True
        LoadSRHorizontal()
        _DisableChange = False
    End Sub

    Private Sub LoadSRHorizontal()
        ' An Unknown system type is replaced by Geographic in the model itself, and the method
        ' calls itself once. The second pass sees Geographic and takes the other branch, which
        ' ends the recursion. This default is stored without a call to SetChanged.
        If _Metadata.SpatialReference.HorizontalCoordSystem.SystemType = HorizontalSystemType.Unknown Then
            _Metadata.SpatialReference.HorizontalCoordSystem.SystemType = HorizontalSystemType.Geographic
            LoadSRHorizontal()
        Else
            ' Each of the three loaders checks its radio button and fills its own controls only
            ' when the system type matches, and blanks them otherwise. For example, a Planar type
            ' checks the planar button, blanks the geographic and local boxes, and sets the planar
            ' selector's Maximum to the number of planar systems.
            LoadSRHorizGeographic()
            LoadSRHorizLocal()
            LoadSRHorizPlanar()
            ' Group visibility is read from the radio buttons, so these lines must run after the
            ' three loaders that set them.
            grpbxHorizontalCoordGeographic.Visible = rdobtnHorizontalCoordGeographic.Checked
            grpbxHorizontalCoordPlanar.Visible = rdobtnHorizontalCoordPlanar.Checked
            grpbxHorizontalCoordLocal.Visible = rdobtnHorizontalCoordLocal.Checked
        End If
    End Sub

    Private Sub LoadSRHorizGeographic()
        If _Metadata.SpatialReference.HorizontalCoordSystem.SystemType = HorizontalSystemType.Geographic Then
            rdobtnHorizontalCoordGeographic.Checked = True
            txtbxHorizontalCoordGeographicLongRes.Text = _Metadata.SpatialReference.HorizontalCoordSystem.GeographicSystem.LongitudeResolution
            txtbxHorizontalCoordGeographicLatRes.Text = _Metadata.SpatialReference.HorizontalCoordSystem.GeographicSystem.LatitudeResolution
            cmbxHorizontalCoordGeographicUnits.Text = _Metadata.SpatialReference.HorizontalCoordSystem.GeographicSystem.CoordinateUnits
        Else
            ' For another system type the geographic boxes are cleared, so values from an earlier
            ' type do not stay on screen.
            txtbxHorizontalCoordGeographicLongRes.Text = ""
            txtbxHorizontalCoordGeographicLatRes.Text = ""
            cmbxHorizontalCoordGeographicUnits.Text = ""
        End If
    End Sub

#End Region

#Region "Spatial Reference - Horizontal Coordinate Geodetic"


    'InitializeSRGeodetic initially loads and synchonizes the form with the "databound" data.
    Private Sub InitializeSRGeodetic()

        _DisableChange = True

        ' Model values are assigned straight to Text, and the handlers below copy the raw text
        ' back, so nothing on this form parses or formats them.
        cmbxGeodeticHorizontalDatumName.Text = _Metadata.SpatialReference.HorizontalCoordSystem.GeodeticModel.HorizontalDatumName
        cmbxGeodeticEllipsoidName.Text = _Metadata.SpatialReference.HorizontalCoordSystem.GeodeticModel.EllipsoidName
        txtbxGeodeticSemiMajorAxis.Text = _Metadata.SpatialReference.HorizontalCoordSystem.GeodeticModel.SemiMajorAxis
        txtbxGeodeticDenominator.Text = _Metadata.SpatialReference.HorizontalCoordSystem.GeodeticModel.DenominatorFlatteningRatio

        _DisableChange = False

    End Sub

    'FGDC standard suggestion listed for HorizontalDatumName, but another may be specified.
    Private Sub cmbxGeodeticHorizontalDatumName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxGeodeticHorizontalDatumName.TextChanged
        _Metadata.SpatialReference.HorizontalCoordSystem.GeodeticModel.HorizontalDatumName = cmbxGeodeticHorizontalDatumName.Text
        SetChanged(True)
    End Sub

    'FGDC standard suggestion listed for EllipsoidName, but another may be specified.        
    Private Sub cmbxGeodeticEllipsoidName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxGeodeticEllipsoidName.TextChanged
        _Metadata.SpatialReference.HorizontalCoordSystem.GeodeticModel.EllipsoidName = cmbxGeodeticEllipsoidName.Text
        SetChanged(True)
    End Sub

    Private Sub txtbxGeodeticSemiMajorAxis_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxGeodeticSemiMajorAxis.TextChanged
        ' The text is stored exactly as typed; no parsing happens before the assignment.
        _Metadata.SpatialReference.HorizontalCoordSystem.GeodeticModel.SemiMajorAxis = txtbxGeodeticSemiMajorAxis.Text
        SetChanged(True)
    End Sub

    Private Sub txtbxGeodeticDenominator_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxGeodeticDenominator.TextChanged
        _Metadata.SpatialReference.HorizontalCoordSystem.GeodeticModel.DenominatorFlatteningRatio = txtbxGeodeticDenominator.Text
        SetChanged(True)
    End Sub


#End Region

#Region "Spatial Reference - Horizontal Coordinate Local"

    Private Sub LoadSRHorizLocal()
        ' Local mode has two free-text fields, and both are cleared when another system type is
        ' active.
        If _Metadata.SpatialReference.HorizontalCoordSystem.SystemType = HorizontalSystemType.Local Then
            rdobtnHorizontalCoordLocal.Checked = True
            txtbxLocalDescription.Text = _Metadata.SpatialReference.HorizontalCoordSystem.LocalSystem.Description
            txtbxLocalGeoreferenceInformation.Text = _Metadata.SpatialReference.HorizontalCoordSystem.LocalSystem.GeoreferenceInfo
        Else
            txtbxLocalDescription.Text = ""
            txtbxLocalGeoreferenceInformation.Text = ""
        End If
    End Sub

#End Region

#Region "Spatial Reference - Horizontal Coordinate Planar"

    Private Sub LoadSRHorizPlanar()
        If _Metadata.SpatialReference.HorizontalCoordSystem.SystemType = HorizontalSystemType.Planar Then
            rdobtnHorizontalCoordPlanar.Checked = True
            ' The planar selector's Maximum is the number of planar systems, or 0 for any other
            ' system type. LoadSRHorizCurrPlanar runs in both cases so the planar detail controls
            ' follow that count.
            itmslctrCurrPlanar.Maximum = _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem.Count
            LoadSRHorizCurrPlanar()
        Else
            itmslctrCurrPlanar.Maximum = 0
            LoadSRHorizCurrPlanar()
        End If
    End Sub

#End Region

#Region "Spatial Reference - Vertical Coordinate System"

    'InitializeSRVertical initially loads and synchonizes the form with the "databound" data.
    Private Sub InitializeSRVertical()

        _DisableChange = True

        ' The altitude and depth systems have the same fields and are filled side by side from
        ' their own objects.
        cmbxAltitudeSysDatumName.Text = _Metadata.SpatialReference.VerticalCoordSystem.AltitudeSystem.DatumName
        cmbxAltitudeSysDistanceUnits.Text = _Metadata.SpatialReference.VerticalCoordSystem.AltitudeSystem.DistanceUnits
        cmbxAltitudeSysEncodingMethod.Text = _Metadata.SpatialReference.VerticalCoordSystem.AltitudeSystem.EncodingMethod

        cmbxDepthSysDatumName.Text = _Metadata.SpatialReference.VerticalCoordSystem.DepthSystem.DatumName
        cmbxDepthSysDistanceUnits.Text = _Metadata.SpatialReference.VerticalCoordSystem.DepthSystem.DistanceUnits
        cmbxDepthSysEncodingMethod.Text = _Metadata.SpatialReference.VerticalCoordSystem.DepthSystem.EncodingMethod

        ' Each resolution selector gets its Maximum from its list count before its loader runs,
        ' because the loader picks its empty or filled branch from that Maximum.
        itmslctrAltitudeSysCurrResolution.Maximum = _Metadata.SpatialReference.VerticalCoordSystem.AltitudeSystem.Resolutions.Count
        LoadVerticalAltitudeRes()

        itmslctrDepthSysCurrResolution.Maximum = _Metadata.SpatialReference.VerticalCoordSystem.DepthSystem.Resolutions.Count
        LoadVerticalDepthRes()

        _DisableChange = False

    End Sub

    Private Sub LoadVerticalAltitudeRes()
        ' With no resolutions the box is blanked and disabled. Otherwise it shows the string at
        ' the selector's SelectedIndex. For example, two altitude resolutions give Maximum = 2,
        ' and the box shows whichever of the two SelectedIndex names.
        If itmslctrAltitudeSysCurrResolution.Maximum = 0 Then
            txtbxAltitudeSysCurrResolution.Text = ""
            txtbxAltitudeSysCurrResolution.Enabled = False
        Else
            txtbxAltitudeSysCurrResolution.Enabled = True
            txtbxAltitudeSysCurrResolution.Text = _Metadata.SpatialReference.VerticalCoordSystem.AltitudeSystem.Resolutions(itmslctrAltitudeSysCurrResolution.SelectedIndex)
        End If
    End Sub

    Private Sub LoadVerticalDepthRes()
        ' Same rule as the altitude loader, applied to the depth list.
        If itmslctrDepthSysCurrResolution.Maximum = 0 Then
            txtbxDepthSysCurrResolution.Text = ""
            txtbxDepthSysCurrResolution.Enabled = False
        Else
            txtbxDepthSysCurrResolution.Enabled = True
            txtbxDepthSysCurrResolution.Text = _Metadata.SpatialReference.VerticalCoordSystem.DepthSystem.Resolutions.Item(itmslctrDepthSysCurrResolution.SelectedIndex)
        End If
    End Sub

    'FGDC standard suggestion listed for CommonReferenceDatumName, but another may be specified.
    Private Sub cmbxAltitudeSysDatumName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxAltitudeSysDatumName.TextChanged
        _Metadata.SpatialReference.VerticalCoordSystem.AltitudeSystem.DatumName = cmbxAltitudeSysDatumName.Text
        SetChanged(True)
    End Sub

    'FGDC standard suggestion listed for DistanceUnits, but another may be specified.
    Private Sub cmbxAltitudeSysDistanceUnits_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxAltitudeSysDistanceUnits.TextChanged
        _Metadata.SpatialReference.VerticalCoordSystem.AltitudeSystem.DistanceUnits = cmbxAltitudeSysDistanceUnits.Text
        SetChanged(True)
    End Sub

    Private Sub cmbxAltitudeSysEncodingMethod_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxAltitudeSysEncodingMethod.SelectedIndexChanged
        ' Writes only when the selected list item changes, like the time convention.
        _Metadata.SpatialReference.VerticalCoordSystem.AltitudeSystem.EncodingMethod = cmbxAltitudeSysEncodingMethod.Text
        SetChanged(True)
    End Sub

    Private Sub itmslctrAltitudeSysCurrResolution_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrAltitudeSysCurrResolution.ItemSelected
        _DisableChange = True
        LoadVerticalAltitudeRes()
        _DisableChange = False
    End Sub

    Private Sub itmslctrAltitudeSysCurrResolution_ItemAdded() Handles itmslctrAltitudeSysCurrResolution.ItemAdded
        ' Appends an empty resolution string. The loader then reads the entry at the selector's
        ' current index.
        _Metadata.SpatialReference.VerticalCoordSystem.AltitudeSystem.Resolutions.Add("")
        LoadVerticalAltitudeRes()
        SetChanged(True)
    End Sub

    Private Sub itmslctrAltitudeSysCurrResolution_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrAltitudeSysCurrResolution.ItemDeleted
        ' IndexDeleted is used as the list position, so selector order and list order must agree.
        _Metadata.SpatialReference.VerticalCoordSystem.AltitudeSystem.Resolutions.RemoveAt(IndexDeleted)
        LoadVerticalAltitudeRes()
        SetChanged(True)
    End Sub

    Private Sub txtbxAltitudeSysCurrResolution_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxAltitudeSysCurrResolution.TextChanged
        ' Skips the write when no resolution is selected, which leaves the list untouched.
        If itmslctrAltitudeSysCurrResolution.SelectedIndex <> -1 Then
            _Metadata.SpatialReference.VerticalCoordSystem.AltitudeSystem.Resolutions.Item(itmslctrAltitudeSysCurrResolution.SelectedIndex) = txtbxAltitudeSysCurrResolution.Text
            SetChanged(True)
        End If
    End Sub

    'FGDC standard suggestion listed for CommonReferenceDatumName, but another may be specified.
    Private Sub cmbxDepthSysDatumName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxDepthSysDatumName.TextChanged
        _Metadata.SpatialReference.VerticalCoordSystem.DepthSystem.DatumName = cmbxDepthSysDatumName.Text
        SetChanged(True)
    End Sub

    'FGDC standard suggestion listed for DistanceUnits, but another may be specified.
    Private Sub cmbxDepthSysDistanceUnits_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxDepthSysDistanceUnits.TextChanged
        _Metadata.SpatialReference.VerticalCoordSystem.DepthSystem.DistanceUnits = cmbxDepthSysDistanceUnits.Text
        SetChanged(True)
    End Sub

    Private Sub cmbxDepthSysEncodingMethod_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbxDepthSysEncodingMethod.SelectedIndexChanged
        ' Like the altitude encoding method, this writes only on a change of the selected list
        ' item.
        _Metadata.SpatialReference.VerticalCoordSystem.DepthSystem.EncodingMethod = cmbxDepthSysEncodingMethod.Text
        SetChanged(True)
    End Sub

    Private Sub itmslctrDepthSysCurrResolution_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrDepthSysCurrResolution.ItemSelected
        _DisableChange = True
        LoadVerticalDepthRes()
        _DisableChange = False
    End Sub

    Private Sub itmslctrDepthSysCurrResolution_ItemAdded() Handles itmslctrDepthSysCurrResolution.ItemAdded
        ' Appends an empty depth resolution. The depth loader then shows the entry at the
        ' selector's current index.
        _Metadata.SpatialReference.VerticalCoordSystem.DepthSystem.Resolutions.Add("")
        LoadVerticalDepthRes()
        SetChanged(True)
    End Sub

    Private Sub itmslctrDepthSysCurrResolution_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrDepthSysCurrResolution.ItemDeleted
        ' Removes the depth resolution at the position the selector reports, so both must keep the
        ' same order.
        _Metadata.SpatialReference.VerticalCoordSystem.DepthSystem.Resolutions.RemoveAt(IndexDeleted)
        LoadVerticalDepthRes()
        SetChanged(True)
    End Sub

    Private Sub txtbxDepthSysCurrResolution_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxDepthSysCurrResolution.TextChanged
        ' Writes the text into the depth resolution at the selected index, and only when an index
        ' is selected.
        If itmslctrDepthSysCurrResolution.SelectedIndex <> -1 Then
            _Metadata.SpatialReference.VerticalCoordSystem.DepthSystem.Resolutions.Item(itmslctrDepthSysCurrResolution.SelectedIndex) = txtbxDepthSysCurrResolution.Text
            SetChanged(True)
        End If
    End Sub

#End Region
#End Region


End Class
