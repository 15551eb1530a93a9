' Edits the data-quality part of the metadata: vertical accuracy assessments, lineage sources
' (with their time periods) and lineage process steps (with their citation abbreviations).
' Item-selector controls pick the current entry of each list. Load routines copy that entry's
' fields from _Metadata into the text boxes and combo boxes, and enable or blank them according to
' whether the list is empty. TextChanged and Click handlers then write edits back into the same
' entry and call SetChanged(True). Nested lists are read through the outer selector's
' SelectedIndex, so a sub-list always belongs to whichever source or process step is currently
' selected. InitializeDQLineage must run first so that the selectors' Maximum values match the
' list counts.
Imports mwOpenMetadataManagerControls.Controls.Shared

Partial Public Class frmEditMetadata
    Inherits System.Windows.Forms.Form

#Region "DataQuality Lineage"

#Region "Vertical Accuracy Assessment"

    ''' <summary>
    ''' Appends a blank AccuracyItem bound to _Metadata to the vertical accuracy list. It then
    ''' reloads the positional-accuracy controls so the new item can be shown.
    ''' </summary>
    Private Sub itmslctrCurrVertAccuracyAssessment_ItemAdded() Handles itmslctrCurrVertAccuracyAssessment.ItemAdded
        Dim mAccuracyItem As New FGDCMetadata.Shared.AccuracyItem(_Metadata)
        _Metadata.DataQuality.PositionalAccuracy.VerticalAccuracy.QuantVerticalAccuracyList.Add(mAccuracyItem)
        LoadPositionalAccuracy()
        Me.SetChanged(True)
    End Sub
    ''' <summary>
    ''' Removes the assessment at the index the selector reports as deleted, so the selector's order
    ''' must match the list's order. It then reloads the positional-accuracy controls.
    ''' </summary>
    Private Sub itmslctrCurrVertAccuracyAssessment_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrVertAccuracyAssessment.ItemDeleted
        _Metadata.DataQuality.PositionalAccuracy.VerticalAccuracy.QuantVerticalAccuracyList.RemoveAt(IndexDeleted)
        LoadPositionalAccuracy()
        Me.SetChanged(True)
    End Sub
    ''' <summary>
    ''' Writes the box text into the value of the currently selected assessment. A SelectedIndex of
    ''' -1 means nothing is selected, and the write is skipped.
    ''' </summary>
    Private Sub txtbxVerticalValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxVerticalValue.TextChanged
        If itmslctrCurrVertAccuracyAssessment.SelectedIndex <> -1 Then
            _Metadata.DataQuality.PositionalAccuracy.VerticalAccuracy.QuantVerticalAccuracyList(itmslctrCurrVertAccuracyAssessment.SelectedIndex).Value = txtbxVerticalValue.Text
            Me.SetChanged(True)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the value box, but for the explanation of the selected assessment.
    ''' </summary>
    Private Sub txtbxVerticalExplanation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxVerticalExplanation.TextChanged
        If itmslctrCurrVertAccuracyAssessment.SelectedIndex <> -1 Then
            _Metadata.DataQuality.PositionalAccuracy.VerticalAccuracy.QuantVerticalAccuracyList(itmslctrCurrVertAccuracyAssessment.SelectedIndex).Explanation = txtbxVerticalExplanation.Text
            Me.SetChanged(True)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Prepares the lineage part of the form from the loaded metadata. _DisableChange is True only
    ''' while the selectors are sized and the controls are filled, and it is reset afterwards.
    ''' </summary>
    Private Sub InitializeDQLineage()
        _DisableChange = True

        ' Each selector's Maximum is its list's count. Every load routine below treats a Maximum
        ' of 0 as an empty list and disables the matching inputs.
        itmslctrCurrLineageSource.Maximum = _Metadata.DataQuality.Lineage.SourceInformationList.Count
        itmslctrCurrProcessStep.Maximum = _Metadata.DataQuality.Lineage.ProcessStepList.Count

        ' Sources load before process steps, but neither depends on the other.
        LoadLineageSource()
        LoadLineageProcessStep()

        _DisableChange = False
    End Sub

#Region "Lineage Source"

    ''' <summary>
    ''' Fills the source inputs from the source at the selector's SelectedIndex, or clears and
    ''' disables them when there are no sources.
    ''' </summary>
    Private Sub LoadLineageSource()
        ' With no sources, every input is blanked and disabled. The time-period loader is still
        ' called so its controls are cleared in the same way.
        If itmslctrCurrLineageSource.Maximum = 0 Then
            txtbxSourceScaleDenominator.Text = ""
            txtbxSourceScaleDenominator.Enabled = False

            cmbxSourceMediaType.Text = ""
            cmbxSourceMediaType.Enabled = False

            txtbxCitationAbbreviation.Text = ""
            txtbxCitationAbbreviation.Enabled = False

            txtbxSourceContribution.Text = ""
            txtbxSourceContribution.Enabled = False

            txtbxSourceCitationTitle.Text = ""
            btnSourceCitationDetails.Enabled = False

            ' Runs the empty branch of the time-period loader, which also empties the
            ' multiple-date selector.
            LoadLineageSourceTimePeriod()

            ' Moves back to the first tab before disabling it, so the empty state always shows
            ' that tab.
            tbctrlSourceInfo.SelectedIndex = 0
            tbctrlSourceInfo.Enabled = False

        Else

            ' The tab control is re-enabled first so the controls inside it become usable again.
            tbctrlSourceInfo.Enabled = True

            txtbxSourceScaleDenominator.Enabled = True
            txtbxSourceScaleDenominator.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).ScaleDenominator

            cmbxSourceMediaType.Enabled = True
            cmbxSourceMediaType.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).TypeOfSourceMedia

            txtbxCitationAbbreviation.Enabled = True
            txtbxCitationAbbreviation.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).CitationAbbreviation

            txtbxSourceContribution.Enabled = True
            txtbxSourceContribution.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).Contribution

            ' The citation title box has no Enabled toggle. It is filled from the source's
            ' SourceCitation, and only the details button is switched on or off.
            txtbxSourceCitationTitle.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceCitation.Title
            btnSourceCitationDetails.Enabled = True

            ' The source's time period is loaded last, after the other source fields.
            LoadLineageSourceTimePeriod()
        End If
    End Sub

#Region "Lineage Source Time Period"

    ''' <summary>
    ''' Shows the time period of the selected source. It also makes sure the period list has the
    ''' entries that the date and time handlers index into.
    ''' </summary>
    Private Sub LoadLineageSourceTimePeriod()
        ' Tested against the source selector, not the multiple-date selector, because the
        ' time-period controls have no meaning without a source.
        If itmslctrCurrLineageSource.Maximum = 0 Then

            cmbxSourceCurrentnessReference.Text = ""
            cmbxSourceCurrentnessReference.Enabled = False

            cmbxSourceSingDate.Text = ""
            cmbxSourceSingDate.Enabled = False
            cmbxSourceSingTime.Text = ""
            cmbxSourceSingTime.Enabled = False

            cmbxSourceStartDate.Text = ""
            cmbxSourceStartDate.Enabled = False
            cmbxSourceStartTime.Text = ""
            cmbxSourceStartTime.Enabled = False

            cmbxSourceStopDate.Text = ""
            cmbxSourceStopDate.Enabled = False
            cmbxSourceStopTime.Text = ""
            cmbxSourceStopTime.Enabled = False

            ' Setting Maximum to 0 makes the following call take its empty branch and clear the
            ' multiple-date boxes.
            itmslctrCurrLineageMultDateTime.Maximum = 0
            itmslctrCurrLineageMultDateTime.Enabled = False

            LoadLineageSourceTimePeriodMultiple()

        Else

            cmbxSourceCurrentnessReference.Enabled = True
            cmbxSourceCurrentnessReference.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.Currentness

            ' Every type needs TimePeriods(0), so a blank period is added when the list is empty.
            ' This happens right after a radio-button switch clears the list.
            If _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods.Count = 0 Then
                _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.AddTimePeriod("", "")
            End If

            ' Picks the input panel from the stored period type. Checking the radio button here
            ' keeps the button in step with the model.
            Select Case _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriodType
                Case FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.SingleDateTime
                    rdobtnSourceSingDateTime.Checked = True
                    cmbxSourceSingDate.Enabled = True
                    cmbxSourceSingDate.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(0).CalendarDate
                    cmbxSourceSingTime.Enabled = True
                    cmbxSourceSingTime.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(0).TimeOfDay

                Case FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.RangeDateTime
                    ' A range needs a start at index 0 and a stop at index 1. Starting from an
                    ' empty list, the add above gives 1 entry and this add gives 2, so both stop
                    ' handlers can safely index TimePeriods(1).
                    If _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods.Count = 1 Then
                        _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.AddTimePeriod("", "")
                    End If

                    rdobtnSourceRangeDateTime.Checked = True
                    cmbxSourceStartDate.Enabled = True
                    cmbxSourceStartDate.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(0).CalendarDate
                    cmbxSourceStartTime.Enabled = True
                    cmbxSourceStartTime.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(0).TimeOfDay

                    cmbxSourceStopDate.Enabled = True
                    cmbxSourceStopDate.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(1).CalendarDate
                    cmbxSourceStopTime.Enabled = True
                    cmbxSourceStopTime.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(1).TimeOfDay

                Case FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.MultipleDateTimes
                    rdobtnSourceMultDateTime.Checked = True
                    itmslctrCurrLineageMultDateTime.Enabled = True
                    ' The multiple-date selector is sized to the current entry count. After a type
                    ' switch that count is 1, the blank period added above.
                    itmslctrCurrLineageMultDateTime.Maximum = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods.Count

                    LoadLineageSourceTimePeriodMultiple()
            End Select

            ' Exactly one panel is shown, the one whose radio button the Select Case checked.
            pnlSourceSingDateTime.Visible = rdobtnSourceSingDateTime.Checked
            pnlSourceMultDateTime.Visible = rdobtnSourceMultDateTime.Checked
            pnlSourceRangeDateTime.Visible = rdobtnSourceRangeDateTime.Checked

        End If
    End Sub

    ''' <summary>
    ''' Shows the date and time of the period picked in the multiple-date selector, inside the
    ''' source picked in the source selector.
    ''' </summary>
    Private Sub LoadLineageSourceTimePeriodMultiple()
        If itmslctrCurrLineageMultDateTime.Maximum = 0 Then

            cmbxSourceMultDate.Text = ""
            cmbxSourceMultDate.Enabled = False
            cmbxSourceMultTime.Text = ""
            cmbxSourceMultTime.Enabled = False

        Else

            cmbxSourceMultDate.Enabled = True
            ' Reads through two indices: the source selector's SelectedIndex picks the source, and
            ' the multiple-date selector's SelectedIndex picks its period.
            cmbxSourceMultDate.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(itmslctrCurrLineageMultDateTime.SelectedIndex).CalendarDate
            cmbxSourceMultTime.Enabled = True
            cmbxSourceMultTime.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(itmslctrCurrLineageMultDateTime.SelectedIndex).TimeOfDay

        End If
    End Sub

#End Region

#End Region

#Region "Lineage Process Step"

    ''' <summary>
    ''' Fills the process-step inputs from the step at the selector's SelectedIndex, or clears and
    ''' disables them when there are no steps.
    ''' </summary>
    Private Sub LoadLineageProcessStep()
        If itmslctrCurrProcessStep.Maximum = 0 Then

            txtbxProcDescription.Text = ""
            txtbxProcDescription.Enabled = False

            cmbxLineageProcessDate.Text = ""
            cmbxLineageProcessDate.Enabled = False

            cmbxLineageProcessTime.Text = ""
            cmbxLineageProcessTime.Enabled = False

            txtbxProcContact.Text = ""
            btnProcContactDetails.Enabled = False

            ' Both citation-abbreviation selectors are emptied and their whole group boxes
            ' disabled, so no abbreviation can be added without a step.
            itmslctrCurrUsedCitationAbbrev.Maximum = 0
            txtbxCurrUsedCitationAbbreviation.Text = ""
            grpbxUsedCitationAbbrev.Enabled = False

            itmslctrCurrProducedCitationAbbrev.Maximum = 0
            txtbxCurrProducedCitationAbbreviation.Text = ""
            grpbxProducedCitationAbbrev.Enabled = False

        Else

            txtbxProcDescription.Enabled = True
            txtbxProcDescription.Text = _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessDecription

            cmbxLineageProcessDate.Enabled = True
            cmbxLineageProcessDate.Text = _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessDate

            cmbxLineageProcessTime.Enabled = True
            cmbxLineageProcessTime.Text = _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessTime

            ' The contact box shows one name chosen by contact type: the organization for
            ' OrgPrimary, the person for PersonPrimary, and blank for any other type. The full
            ' contact is edited through the details button.
            If _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessContact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.OrgPrimary Then
                txtbxProcContact.Text = _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessContact.Organization
            ElseIf _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessContact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.PersonPrimary Then
                txtbxProcContact.Text = _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessContact.Person
            Else
                txtbxProcContact.Text = ""
            End If
            btnProcContactDetails.Enabled = True

            grpbxUsedCitationAbbrev.Enabled = True
            ' Each abbreviation selector is sized from the current step's list, then its loader
            ' shows the selected entry.
            itmslctrCurrUsedCitationAbbrev.Maximum = _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).UsedCitationAbbreviations.Count
            LoadLineageProcessUsed()

            grpbxProducedCitationAbbrev.Enabled = True
            itmslctrCurrProducedCitationAbbrev.Maximum = _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProducedCitationAbbreviations.Count
            LoadLineageProcessProduced()

        End If
    End Sub

    ''' <summary>
    ''' Shows the selected used-citation abbreviation of the current step, or blanks and disables
    ''' the box when the step has none.
    ''' </summary>
    Private Sub LoadLineageProcessUsed()
        If itmslctrCurrUsedCitationAbbrev.Maximum = 0 Then
            txtbxCurrUsedCitationAbbreviation.Text = ""
            txtbxCurrUsedCitationAbbreviation.Enabled = False
        Else
            txtbxCurrUsedCitationAbbreviation.Enabled = True
            txtbxCurrUsedCitationAbbreviation.Text = _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).UsedCitationAbbreviations(itmslctrCurrUsedCitationAbbrev.SelectedIndex)
        End If
    End Sub
    ''' <summary>
    ''' Same as the used-citation loader, but for the produced-citation abbreviations of the current
    ''' step.
    ''' </summary>
    Private Sub LoadLineageProcessProduced()
        If itmslctrCurrProducedCitationAbbrev.Maximum = 0 Then
            txtbxCurrProducedCitationAbbreviation.Text = ""
            txtbxCurrProducedCitationAbbreviation.Enabled = False
        Else
            txtbxCurrProducedCitationAbbreviation.Enabled = True
            txtbxCurrProducedCitationAbbreviation.Text = _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProducedCitationAbbreviations(itmslctrCurrProducedCitationAbbrev.SelectedIndex)
        End If
    End Sub

#End Region

#Region "Events"


#Region "Lineage Source"

    ''' <summary>
    ''' Reloads the source inputs for the newly selected source. _DisableChange is True while the
    ''' boxes are repopulated.
    ''' </summary>
    Private Sub itmslctrCurrLineageSource_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrLineageSource.ItemSelected
        _DisableChange = True
        LoadLineageSource()
        _DisableChange = False
    End Sub
    ''' <summary>
    ''' The new SourceInformation is built with the lineage and the metadata root as constructor
    ''' arguments. This handler does not set the selector's Maximum or SelectedIndex; the load reads
    ''' them as the selector leaves them.
    ''' </summary>
    Private Sub itmslctrCurrLineageSource_ItemAdded() Handles itmslctrCurrLineageSource.ItemAdded
        _Metadata.DataQuality.Lineage.SourceInformationList.Add(New FGDCMetadata.DataQualityClasses.SourceInformation(_Metadata.DataQuality.Lineage, _Metadata))
        LoadLineageSource()
        Me.SetChanged(True)
    End Sub
    ''' <summary>
    ''' Removes by the index the selector reports, then reloads. When the last source is deleted and
    ''' the selector's Maximum reaches 0, the load takes the empty branch.
    ''' </summary>
    Private Sub itmslctrCurrLineageSource_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrLineageSource.ItemDeleted
        _Metadata.DataQuality.Lineage.SourceInformationList.RemoveAt(IndexDeleted)
        LoadLineageSource()
        Me.SetChanged(True)
    End Sub

    ''' <summary>
    ''' Each source text handler writes straight into the selected source. With no source selected
    ''' (SelectedIndex -1) the edit is not stored.
    ''' </summary>
    Private Sub txtbxSourceScaleDenominator_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSourceScaleDenominator.TextChanged
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).ScaleDenominator = txtbxSourceScaleDenominator.Text
            Me.SetChanged(True)
        End If
    End Sub
    Private Sub cmbxSourceMediaType_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxSourceMediaType.TextChanged
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).TypeOfSourceMedia = cmbxSourceMediaType.Text
            Me.SetChanged(True)
        End If
    End Sub
    Private Sub txtbxCitationAbbreviation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCitationAbbreviation.TextChanged
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).CitationAbbreviation = txtbxCitationAbbreviation.Text
            Me.SetChanged(True)
        End If
    End Sub
    Private Sub cmbxSourceCurrentnessReference_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxSourceCurrentnessReference.TextChanged
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.Currentness = cmbxSourceCurrentnessReference.Text
            Me.SetChanged(True)
        End If
    End Sub
    Private Sub txtbxSourceContribution_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSourceContribution.TextChanged
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).Contribution = txtbxSourceContribution.Text
            Me.SetChanged(True)
        End If
    End Sub
    ''' <summary>
    ''' Opens the citation dialog on the selected source's citation, with the larger-work section
    ''' shown.
    ''' </summary>
    Private Sub btnSourceCitationDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSourceCitationDetails.Click
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            Dim mfrm As New frmCitation

            mfrm.ShowLargerWork = True
            mfrm.Base = _Metadata

            ' The dialog receives the SourceCitation object held by the source.
            mfrm.Citation = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceCitation

            ' After OK with changes, the title is read again from the source's SourceCitation
            ' rather than from the dialog. Cancel or no change leaves the form's changed state
            ' untouched.
            If mfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If mfrm.HasChanged Then
                    txtbxSourceCitationTitle.Text = _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceCitation.Title
                    Me.SetChanged(True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three radio handlers act only when the chosen type differs from the stored one. Clicking
    ''' the already active type keeps the existing periods.
    ''' </summary>
    Private Sub rdobtnSourceSingDateTime_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnSourceSingDateTime.MouseClick
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            If _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriodType <> FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.SingleDateTime Then
                _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.SingleDateTime
                ' Switching type discards all periods, for example three multiple dates, because
                ' each type uses the list differently. The reload that follows re-adds one blank
                ' entry, or two for a range.
                _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods.Clear()
                Me.SetChanged(True)
                ' Reloading after the clear rebuilds the list the panels need and switches the
                ' visible panel.
                LoadLineageSourceTimePeriod()
            End If
        End If
    End Sub
    Private Sub rdobtnSourceRangeDateTime_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnSourceRangeDateTime.MouseClick
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            If _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriodType <> FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.RangeDateTime Then
                _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.RangeDateTime
                _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods.Clear()
                Me.SetChanged(True)
                LoadLineageSourceTimePeriod()
            End If
        End If
    End Sub
    Private Sub rdobtnSourceMultDateTime_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnSourceMultDateTime.MouseClick
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            If _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriodType <> FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.MultipleDateTimes Then
                _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.MultipleDateTimes
                _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods.Clear()
                Me.SetChanged(True)
                LoadLineageSourceTimePeriod()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A single date lives in TimePeriods(0). The load routine guarantees that entry exists before
    ''' this box is enabled.
    ''' </summary>
    Private Sub cmbxSourceSingDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxSourceSingDate.TextChanged
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(0).CalendarDate = cmbxSourceSingDate.Text
            Me.SetChanged(True)
        End If
    End Sub
    Private Sub cmbxSourceSingTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxSourceSingTime.TextChanged
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(0).TimeOfDay = cmbxSourceSingTime.Text
            Me.SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' A range start lives in TimePeriods(0). Its date and time are written independently of each
    ''' other.
    ''' </summary>
    Private Sub cmbxSourceStartDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxSourceStartDate.TextChanged
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(0).CalendarDate = cmbxSourceStartDate.Text
            Me.SetChanged(True)
        End If
    End Sub
    Private Sub cmbxSourceStartTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxSourceStartTime.TextChanged
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(0).TimeOfDay = cmbxSourceStartTime.Text
            Me.SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' A range stop lives in TimePeriods(1). It exists because the range branch of the load routine
    ''' pads the list to two entries.
    ''' </summary>
    Private Sub cmbxSourceStopDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxSourceStopDate.TextChanged
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(1).CalendarDate = cmbxSourceStopDate.Text
            Me.SetChanged(True)
        End If
    End Sub
    Private Sub cmbxSourceStopTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxSourceStopTime.TextChanged
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(1).TimeOfDay = cmbxSourceStopTime.Text
            Me.SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' Shows the newly chosen period of a multiple-dates source. _DisableChange is True while its
    ''' boxes are repopulated.
    ''' </summary>
    Private Sub itmslctrCurrLineageMultDateTime_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrLineageMultDateTime.ItemSelected
        _DisableChange = True
        LoadLineageSourceTimePeriodMultiple()
        _DisableChange = False
    End Sub
    ''' <summary>
    ''' Adds a blank date and time to the selected source's periods. The added entry is shown
    ''' through the multiple-date selector's current SelectedIndex.
    ''' </summary>
    Private Sub itmslctrCurrLineageMultDateTime_ItemAdded() Handles itmslctrCurrLineageMultDateTime.ItemAdded
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.AddTimePeriod("", "")
            LoadLineageSourceTimePeriodMultiple()
            Me.SetChanged(True)
        End If
    End Sub
    ''' <summary>
    ''' Removes the period at the reported index from the selected source and reloads the date and
    ''' time boxes.
    ''' </summary>
    Private Sub itmslctrCurrLineageMultDateTime_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrLineageMultDateTime.ItemDeleted
        If itmslctrCurrLineageSource.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods.RemoveAt(IndexDeleted)
            LoadLineageSourceTimePeriodMultiple()
            Me.SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' Both a source and a period must be selected, because the write uses both indices. The same
    ''' check applies to the time handler below.
    ''' </summary>
    Private Sub cmbxSourceMultDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxSourceMultDate.TextChanged
        If itmslctrCurrLineageSource.SelectedIndex <> -1 And itmslctrCurrLineageMultDateTime.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(itmslctrCurrLineageMultDateTime.SelectedIndex).CalendarDate = cmbxSourceMultDate.Text
            Me.SetChanged(True)
        End If
    End Sub
    Private Sub cmbxSourceMultTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxSourceMultTime.TextChanged
        If itmslctrCurrLineageSource.SelectedIndex <> -1 And itmslctrCurrLineageMultDateTime.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.SourceInformationList(itmslctrCurrLineageSource.SelectedIndex).SourceTimePeriod.TimePeriodInfo.TimePeriods(itmslctrCurrLineageMultDateTime.SelectedIndex).TimeOfDay = cmbxSourceMultTime.Text
            Me.SetChanged(True)
        End If
    End Sub


#End Region

#Region "Lineage Process Step"

    ''' <summary>
    ''' Reloads the process-step inputs, including both citation-abbreviation lists, for the newly
    ''' selected step.
    ''' </summary>
    Private Sub itmslctrCurrProcessStep_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrProcessStep.ItemSelected
        _DisableChange = True
        LoadLineageProcessStep()
        _DisableChange = False
    End Sub
    ''' <summary>
    ''' The new ProcessStep is built with the lineage and the metadata root. As with sources, the
    ''' selector's own Maximum and SelectedIndex are not set here.
    ''' </summary>
    Private Sub itmslctrCurrProcessStep_ItemAdded() Handles itmslctrCurrProcessStep.ItemAdded
        _Metadata.DataQuality.Lineage.ProcessStepList.Add(New FGDCMetadata.DataQualityClasses.ProcessStep(_Metadata.DataQuality.Lineage, _Metadata))
        LoadLineageProcessStep()
        Me.SetChanged(True)
    End Sub
    Private Sub itmslctrCurrProcessStep_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrProcessStep.ItemDeleted
        _Metadata.DataQuality.Lineage.ProcessStepList.RemoveAt(IndexDeleted)
        LoadLineageProcessStep()
        Me.SetChanged(True)
    End Sub

    ''' <summary>
    ''' The description, date and time handlers each write one field of the selected step. They do
    ''' nothing while no step is selected.
    ''' </summary>
    Private Sub txtbxProcDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxProcDescription.TextChanged
        If itmslctrCurrProcessStep.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessDecription = txtbxProcDescription.Text
            Me.SetChanged(True)
        End If
    End Sub
    Private Sub cmbxLineageProcessDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxLineageProcessDate.TextChanged
        If itmslctrCurrProcessStep.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessDate = cmbxLineageProcessDate.Text
            Me.SetChanged(True)
        End If
    End Sub
    Private Sub cmbxLineageProcessTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxLineageProcessTime.TextChanged
        If itmslctrCurrProcessStep.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessTime = cmbxLineageProcessTime.Text
            Me.SetChanged(True)
        End If
    End Sub
    ''' <summary>
    ''' Opens the contact dialog on the selected step's contact, so the full contact is edited there
    ''' rather than on this form.
    ''' </summary>
    Private Sub btnProcContactDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcContactDetails.Click
        If itmslctrCurrProcessStep.SelectedIndex <> -1 Then

            Dim mfrm As New frmContact

            ' The dialog receives the ProcessContact object held by the step, and _Metadata as its
            ' Base.
            mfrm.Contact = _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessContact
            mfrm.Base = _Metadata

            If mfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If mfrm.HasChanged Then
                    ' After OK with changes, the summary box is refreshed with the same type rule
                    ' the load routine uses: the organization for OrgPrimary, the person for
                    ' PersonPrimary, and blank otherwise.
                    If _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessContact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.OrgPrimary Then
                        txtbxProcContact.Text = _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessContact.Organization
                    ElseIf _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessContact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.PersonPrimary Then
                        txtbxProcContact.Text = _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).ProcessContact.Person
                    Else
                        txtbxProcContact.Text = ""
                    End If
                    Me.SetChanged(True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the used-citation abbreviation now selected for the current step.
    ''' </summary>
    Private Sub itmslctrCurrUsedCitationAbbrev_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrUsedCitationAbbrev.ItemSelected
        _DisableChange = True
        LoadLineageProcessUsed()
        _DisableChange = False
    End Sub
    ''' <summary>
    ''' Adds an empty abbreviation to the current step, then shows the selected one. Nothing is
    ''' added while no step is selected.
    ''' </summary>
    Private Sub itmslctrCurrUsedCitationAbbrev_ItemAdded() Handles itmslctrCurrUsedCitationAbbrev.ItemAdded
        If itmslctrCurrProcessStep.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).UsedCitationAbbreviations.Add("")
            LoadLineageProcessUsed()
            Me.SetChanged(True)
        End If
    End Sub
    ''' <summary>
    ''' Removes the abbreviation at the reported index from the current step and refreshes the box,
    ''' which is blanked if the selector's Maximum is 0.
    ''' </summary>
    Private Sub itmslctrCurrUsedCitationAbbrev_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrUsedCitationAbbrev.ItemDeleted
        If itmslctrCurrProcessStep.SelectedIndex <> -1 Then
            _Metadata.DataQuality.Lineage.ProcessStepList(itmslctrCurrProcessStep.SelectedIndex).UsedCitationAbbreviations.RemoveAt(IndexDeleted)
            LoadLineageProcessUsed()
            Me.SetChanged(True)
        End If
    End Sub

#End Region


#End Region

#End Region

End Class
