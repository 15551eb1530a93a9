' Binds two tabs of the metadata editor to the in-memory _Metadata model: the entity-and-attribute
' overview descriptions with their detail citations, and the distributions with their standard
' order processes and available time period. Each list is driven by an itmslctr control whose
' Maximum is set to the list's count and whose SelectedIndex picks the item shown. The Load
' routines branch on Maximum = 0 to blank and disable the fields; otherwise they copy the selected
' item's values into them. Loads cascade from parent to child, so a distribution reload also
' refreshes its order and time-period fields. Edits flow the other way: each TextChanged or
' MouseClick handler writes straight into the selected model item and calls SetChanged(True),
' while _DisableChange is held True around reloads started by selection or initialisation.
Partial Public Class frmEditMetadata
    Inherits System.Windows.Forms.Form
#Region "Metadata Entities and Attributes Tab"
#Region "Overview Section"
    ''' <summary>
    ''' Sizes the selector from the model first because LoadEAOverviews branches on that Maximum;
    ''' with 3 descriptions, for example, Maximum becomes 3 and the filled branch shows the item at
    ''' SelectedIndex.
    ''' </summary>
    Private Sub InitializeEAOverview()
        ' _DisableChange stays True only across the load, so it covers the TextChanged events
        ' raised while the boxes are refilled and is lowered again before user editing resumes.
        _DisableChange = True
        itmslctrCurrEntityOverviewDesc.Maximum = _Metadata.EntityAndAttribute.OverviewDescriptions.Count
        LoadEAOverviews()
        _DisableChange = False
    End Sub

    Private Sub LoadEAOverviews()
        ' A Maximum of 0 means the model holds no descriptions, so there is no SelectedIndex to
        ' read. The overview box is blanked and disabled, and the citation selector is zeroed so
        ' the nested load below also takes its empty branch.
        If Me.itmslctrCurrEntityOverviewDesc.Maximum = 0 Then   'No overviews
            Me.txtbxEntityAttributeOverview.Text = ""
            Me.txtbxEntityAttributeOverview.Enabled = False
            Me.itmslctrCurrAttributeCitation.Maximum = 0
            Me.itmslctrCurrAttributeCitation.Enabled = False
            LoadEAOverviewAttrCitations()
        Else
            Me.txtbxEntityAttributeOverview.Enabled = True
            ' The overview text and the citation count both come from the description at the
            ' current SelectedIndex. The citation Maximum is set before
            ' LoadEAOverviewAttrCitations because that routine decides on it.
            Me.txtbxEntityAttributeOverview.Text = _Metadata.EntityAndAttribute.OverviewDescriptions.Item(_itmslctrCurrEntityOverviewDesc.SelectedIndex).Overview
            Me.itmslctrCurrAttributeCitation.Enabled = True
            Me.itmslctrCurrAttributeCitation.Maximum = _Metadata.EntityAndAttribute.OverviewDescriptions.Item(_itmslctrCurrEntityOverviewDesc.SelectedIndex).DetailCitation.Count
            LoadEAOverviewAttrCitations()
        End If
    End Sub

    ''' <summary>
    ''' Shows one detail citation, a plain string, of the selected overview description. It reads
    ''' both selectors' SelectedIndex, so callers set the citation Maximum first; a Maximum of 0
    ''' blanks and disables the box instead of indexing an empty list.
    ''' </summary>
    Private Sub LoadEAOverviewAttrCitations()
        If Me.itmslctrCurrAttributeCitation.Maximum = 0 Then
            Me.txtbxDetailCitation.Text = ""
            Me.txtbxDetailCitation.Enabled = False
        Else
            Me.txtbxDetailCitation.Enabled = True
            Me.txtbxDetailCitation.Text = _Metadata.EntityAndAttribute.OverviewDescriptions.Item(_itmslctrCurrEntityOverviewDesc.SelectedIndex).DetailCitation.Item(itmslctrCurrAttributeCitation.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Switching description reloads the overview and its citations under _DisableChange.
    ''' IndexSelected is not used because LoadEAOverviews reads SelectedIndex directly.
    ''' </summary>
    Private Sub itmslctrCurrEntityOverviewDesc_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrEntityOverviewDesc.ItemSelected
        _DisableChange = True
        LoadEAOverviews()
        _DisableChange = False
    End Sub

    Private Sub itmslctrCurrEntityOverviewDesc_ItemAdded() Handles itmslctrCurrEntityOverviewDesc.ItemAdded
        ' A new description is built with the EntityAndAttribute section as parent and _Metadata
        ' as root, then appended to the end of the list. The fields are then reloaded and the form
        ' is marked changed. This reload runs without _DisableChange, but the text it puts in the
        ' boxes is the value the model already holds, so the write-back from TextChanged leaves
        ' the model as it was.
        _Metadata.EntityAndAttribute.OverviewDescriptions.Add( _
            New FGDCMetadata.EntityAndAttributeClasses.EntityAttributeOverviewDescription( _
            _Metadata.EntityAndAttribute, _Metadata))
        LoadEAOverviews()
        SetChanged(True)
    End Sub

    Private Sub itmslctrCurrEntityOverviewDesc_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrEntityOverviewDesc.ItemDeleted
        ' IndexDeleted, not SelectedIndex, chooses what to remove. The reload afterwards reads
        ' from the shortened list at whatever index the selector now reports.
        _Metadata.EntityAndAttribute.OverviewDescriptions.RemoveAt(IndexDeleted)
        LoadEAOverviews()
        SetChanged(True)
    End Sub

    Private Sub txtbxEntityAttributeOverview_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEntityAttributeOverview.TextChanged
        ' A SelectedIndex of -1 means nothing is selected, so the typed text has no item to land
        ' in; it is dropped without marking the form changed.
        If Me.itmslctrCurrEntityOverviewDesc.SelectedIndex <> -1 Then
            _Metadata.EntityAndAttribute.OverviewDescriptions.Item(itmslctrCurrEntityOverviewDesc.SelectedIndex).Overview = Me.txtbxEntityAttributeOverview.Text
            SetChanged(True)
        End If
    End Sub

    Private Sub itmslctrCurrAttributeCitation_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrAttributeCitation.ItemSelected
        _DisableChange = True
        ' Citations belong to a description, so without a selected description there is no list to
        ' read and the load is skipped.
        If Me.itmslctrCurrEntityOverviewDesc.SelectedIndex <> -1 Then LoadEAOverviewAttrCitations()
        _DisableChange = False
    End Sub

    Private Sub itmslctrCurrAttributeCitation_ItemAdded() Handles itmslctrCurrAttributeCitation.ItemAdded
        If Me.itmslctrCurrEntityOverviewDesc.SelectedIndex <> -1 Then
            ' New citations start as empty strings appended at the end; the reload then displays
            ' whichever citation the selector has selected.
            _Metadata.EntityAndAttribute.OverviewDescriptions.Item(itmslctrCurrEntityOverviewDesc.SelectedIndex).DetailCitation.Add("")
            LoadEAOverviewAttrCitations()
            SetChanged(True)
        End If
    End Sub

    Private Sub itmslctrCurrAttributeCitation_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrAttributeCitation.ItemDeleted
        If Me.itmslctrCurrEntityOverviewDesc.SelectedIndex <> -1 Then
            ' Removes by IndexDeleted from the selected description's citation list only; other
            ' descriptions keep their citations.
            _Metadata.EntityAndAttribute.OverviewDescriptions.Item(itmslctrCurrEntityOverviewDesc.SelectedIndex).DetailCitation.RemoveAt(IndexDeleted)
            LoadEAOverviewAttrCitations()
            SetChanged(True)
        End If
    End Sub

    Private Sub txtbxDetailCitation_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxDetailCitation.TextChanged
        ' Both indexes are needed to address a citation: the outer one picks the description and
        ' the inner one picks the string in its DetailCitation list, which is overwritten in
        ' place.
        If Me.itmslctrCurrEntityOverviewDesc.SelectedIndex <> -1 And Me.itmslctrCurrAttributeCitation.SelectedIndex <> -1 Then
            _Metadata.EntityAndAttribute.OverviewDescriptions.Item(itmslctrCurrEntityOverviewDesc.SelectedIndex).DetailCitation.Item(itmslctrCurrAttributeCitation.SelectedIndex) = Me.txtbxDetailCitation.Text
            SetChanged(True)
        End If
    End Sub
#End Region
#End Region

#Region "Distribution Tab"
#Region "General Distribution Information"
    ''' <summary>
    ''' Follows the same pattern as the overview tab. The distribution selector is sized from
    ''' _Metadata.Distributions before LoadDistributions reads it, so for example 2 distributions
    ''' give Maximum 2 and the filled branch.
    ''' </summary>
    Private Sub InitializeDistributions()
        _DisableChange = True
        itmslctrCurrDistribution.Maximum = _Metadata.Distributions.Count
        LoadDistributions()
        _DisableChange = False
    End Sub

    Private Sub LoadDistributions()
        ' With no distributions every general field is blanked and disabled and the order selector
        ' is zeroed. Both child loads are still called, so the order and time-period areas also
        ' fall into their empty states; LoadDistTimePeriod sees the same zero distribution
        ' Maximum.
        If itmslctrCurrDistribution.Maximum = 0 Then    'No distributions
            txtbxDistGenResourceDesc.Text = ""
            txtbxDistGenResourceDesc.Enabled = False
            txtbxDistGenDistributionLiability.Text = ""
            txtbxDistGenDistributionLiability.Enabled = False
            txtbxDistGenCustomOrderProcess.Text = ""
            txtbxDistGenCustomOrderProcess.Enabled = False
            txtbxDistGenTechnicalPrereq.Text = ""
            txtbxDistGenTechnicalPrereq.Enabled = False
            txtbxDistGenDistributor.Text = ""
            txtbxDistGenDistributor.Enabled = False
            btnDistGenDistributor.Enabled = False
            itmslctrCurrOrder.Maximum = 0
            LoadDistStandardOrder()
            LoadDistTimePeriod()
        Else
            txtbxDistGenResourceDesc.Enabled = True
            txtbxDistGenResourceDesc.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).ResourceDescription
            txtbxDistGenDistributionLiability.Enabled = True
            txtbxDistGenDistributionLiability.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).DistributionLiability
            txtbxDistGenCustomOrderProcess.Enabled = True
            txtbxDistGenCustomOrderProcess.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).CustomOrderProcess
            txtbxDistGenTechnicalPrereq.Enabled = True
            txtbxDistGenTechnicalPrereq.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).TechnicalPrerequisites
            txtbxDistGenDistributor.Enabled = True
            ' The distributor box shows a single name: the Organization when the contact is
            ' OrgPrimary, the Person when PersonPrimary, and an empty string for any other
            ' ContactType.
            If _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).Distributor.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.OrgPrimary Then
                txtbxDistGenDistributor.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).Distributor.Organization
            ElseIf _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).Distributor.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.PersonPrimary Then
                txtbxDistGenDistributor.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).Distributor.Person
            Else
                txtbxDistGenDistributor.Text = ""
            End If
            btnDistGenDistributor.Enabled = True
            ' The order selector is sized from this distribution's StandardOrderProcess count
            ' before the two child loads run. LoadDistStandardOrder reads the order selector,
            ' while LoadDistTimePeriod reads the distribution selector.
            itmslctrCurrOrder.Maximum = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Count
            LoadDistStandardOrder()
            LoadDistTimePeriod()
        End If
    End Sub

    ''' <summary>
    ''' Selecting another distribution refreshes the general, order and time-period fields in one
    ''' pass under _DisableChange.
    ''' </summary>
    Private Sub itmslctrCurrDistribution_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrDistribution.ItemSelected
        _DisableChange = True
        LoadDistributions()
        _DisableChange = False
    End Sub
    Private Sub itmslctrCurrDistribution_ItemAdded() Handles itmslctrCurrDistribution.ItemAdded
        ' A new Distribution is created against _Metadata and appended. The reload that follows
        ' may seed its empty time period with a blank entry inside LoadDistTimePeriod.
        _Metadata.Distributions.Add(New FGDCMetadata.Distribution(_Metadata))
        LoadDistributions()
        SetChanged(True)
    End Sub
    Private Sub itmslctrCurrDistribution_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrDistribution.ItemDeleted
        ' Deletes the entry at IndexDeleted before reloading, so the reload reads from the
        ' shortened list.
        _Metadata.Distributions.RemoveAt(IndexDeleted)
        LoadDistributions()
        SetChanged(True)
    End Sub

    Private Sub txtbxDistGenResourceDesc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxDistGenResourceDesc.TextChanged
        ' Each general text box writes its text into the matching property of the selected
        ' distribution on every change, guarded against no selection. The three handlers below
        ' follow the same rule.
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 Then
            _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).ResourceDescription = txtbxDistGenResourceDesc.Text
            SetChanged(True)
        End If
    End Sub

    Private Sub txtbxDistGenDistributionLiability_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxDistGenDistributionLiability.TextChanged
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 Then
            _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).DistributionLiability = txtbxDistGenDistributionLiability.Text
            SetChanged(True)
        End If
    End Sub

    Private Sub txtbxDistGenCustomOrderProcess_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxDistGenCustomOrderProcess.TextChanged
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 Then
            _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).CustomOrderProcess = txtbxDistGenCustomOrderProcess.Text
            SetChanged(True)
        End If
    End Sub

    Private Sub txtbxDistGenTechnicalPrereq_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxDistGenTechnicalPrereq.TextChanged
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 Then
            _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).TechnicalPrerequisites = txtbxDistGenTechnicalPrereq.Text
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' Opens a modal contact dialog on the selected distribution's Distributor, with _Metadata as
    ''' its base.
    ''' </summary>
    Private Sub btnDistGenDistributor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDistGenDistributor.Click
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 Then
            Dim frmDistGenDistributor As New frmContact
            frmDistGenDistributor.Contact = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).Distributor
            frmDistGenDistributor.Base = _Metadata
            If frmDistGenDistributor.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The box is refreshed and the form marked changed only on an OK result with
                ' HasChanged set, so a cancelled dialog leaves the box untouched. The name is read
                ' back from the model's Distributor using the same OrgPrimary/PersonPrimary choice
                ' as LoadDistributions.
                If frmDistGenDistributor.HasChanged Then
                    If _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).Distributor.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.OrgPrimary Then
                        txtbxDistGenDistributor.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).Distributor.Organization
                    ElseIf _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).Distributor.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.PersonPrimary Then
                        txtbxDistGenDistributor.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).Distributor.Person
                    Else
                        txtbxDistGenDistributor.Text = ""
                    End If
                    SetChanged(True)
                End If
            End If
            ' Once a distribution is selected, the dialog is disposed on both the OK and non-OK
            ' paths, after its results have been read.
            frmDistGenDistributor.Dispose()
        End If
    End Sub
#End Region
#Region "Standard Order Process Information"
    Private Sub itmslctrCurrOrder_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrOrder.ItemSelected
        ' Orders exist only inside a distribution, so with none selected the order fields are not
        ' reloaded.
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 Then
            _DisableChange = True
            LoadDistStandardOrder()
            _DisableChange = False
        End If
    End Sub

    Private Sub itmslctrCurrOrder_ItemAdded() Handles itmslctrCurrOrder.ItemAdded
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 Then
            ' The new order process receives the selected distribution as parent and _Metadata as
            ' root, and is appended to that distribution's StandardOrderProcess list.
            _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Add( _
                New FGDCMetadata.DistributionClasses.StandardOrderProcess( _
                _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex), _Metadata))
            LoadDistStandardOrder()
            SetChanged(True)
        End If
    End Sub

    Private Sub itmslctrCurrOrder_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrOrder.ItemDeleted
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 Then
            ' Removes the order at IndexDeleted from the selected distribution only.
            _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.RemoveAt(IndexDeleted)
            LoadDistStandardOrder()
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' Fills the order fields from the order at itmslctrCurrOrder.SelectedIndex within the selected
    ''' distribution. Callers set the order Maximum first because the empty check reads it.
    ''' </summary>
    Private Sub LoadDistStandardOrder()
        If Me.itmslctrCurrOrder.Maximum = 0 Then
            ' The empty state forces the non-digital radio on and resets the digital count label
            ' to zero. It leaves the two order group boxes at their previous visibility.
            rdobtnOrderNonDigital.Checked = True
            rdobtnOrderNonDigital.Enabled = False
            rdobtnOrderDigital.Enabled = False
            txtbxOrderFees.Text = ""
            txtbxOrderFees.Enabled = False
            txtbxOrderTurnaround.Text = ""
            txtbxOrderTurnaround.Enabled = False
            txtbxOrderInstructions.Text = ""
            txtbxOrderInstructions.Enabled = False
            txtbxNonDigital.Text = ""
            txtbxNonDigital.Enabled = False
            lblDigitalCount.Text = "(0 orders)"
            btnDigitalOrderDetails.Enabled = False
        Else
            rdobtnOrderNonDigital.Enabled = True
            rdobtnOrderDigital.Enabled = True
            txtbxOrderFees.Enabled = True
            txtbxOrderFees.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).Fees
            txtbxOrderTurnaround.Enabled = True
            txtbxOrderTurnaround.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).Turnaround
            txtbxOrderInstructions.Enabled = True
            txtbxOrderInstructions.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).OrderingInstructions
            txtbxNonDigital.Enabled = True
            txtbxNonDigital.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess(itmslctrCurrOrder.SelectedIndex).NonDigitalOrder
            btnDigitalOrderDetails.Enabled = True
            ' ProcessType picks the radio button. Only the Digital case updates the count label,
            ' using the singular for exactly one: 1 gives (1 order), while 0 or 3 give (0 orders)
            ' or (3 orders). For NonDigital the label keeps its earlier text. The group boxes then
            ' follow whichever radio is checked.
            If _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).ProcessType = FGDCMetadata.DistributionClasses.OrderProcessType.NonDigital Then
                rdobtnOrderNonDigital.Checked = True
            ElseIf _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).ProcessType = FGDCMetadata.DistributionClasses.OrderProcessType.Digital Then
                rdobtnOrderDigital.Checked = True
                Dim tmpDigiCount As Integer = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).DigitalOrders.Count
                If tmpDigiCount = 1 Then
                    lblDigitalCount.Text = "(" & tmpDigiCount.ToString & " order)"
                Else
                    lblDigitalCount.Text = "(" & tmpDigiCount.ToString & " orders)"
                End If
            End If
            grpbxNonDigitalOrder.Visible = rdobtnOrderNonDigital.Checked
            grpbxDigitalOrder.Visible = rdobtnOrderDigital.Checked
        End If
    End Sub

    ''' <summary>
    ''' This handler is wired to MouseClick, so the programmatic Checked changes made by
    ''' LoadDistStandardOrder do not run it. Switching to non-digital clears the DigitalOrders list,
    ''' reloads and marks the form changed; clicking the type that is already active does nothing.
    ''' </summary>
    Private Sub rdobtnOrderNonDigital_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnOrderNonDigital.MouseClick
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 And Me.itmslctrCurrOrder.SelectedIndex <> -1 Then
            If _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).ProcessType <> FGDCMetadata.DistributionClasses.OrderProcessType.NonDigital Then
                _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).ProcessType = FGDCMetadata.DistributionClasses.OrderProcessType.NonDigital
                _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).DigitalOrders.Clear()
                LoadDistStandardOrder()
                SetChanged(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the non-digital handler. DigitalOrders is cleared here too, so after the switch the
    ''' digital order process starts with an empty digital list.
    ''' </summary>
    Private Sub rdobtnOrderDigital_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnOrderDigital.MouseClick
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 And Me.itmslctrCurrOrder.SelectedIndex <> -1 Then
            If _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).ProcessType <> FGDCMetadata.DistributionClasses.OrderProcessType.Digital Then
                _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).ProcessType = FGDCMetadata.DistributionClasses.OrderProcessType.Digital
                _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).DigitalOrders.Clear()
                LoadDistStandardOrder()
                SetChanged(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Order text boxes write into the selected order process only when both a distribution and an
    ''' order are selected; otherwise the text is dropped.
    ''' </summary>
    Private Sub txtbxOrderFees_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxOrderFees.TextChanged
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 And Me.itmslctrCurrOrder.SelectedIndex <> -1 Then
            _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).Fees = txtbxOrderFees.Text
            SetChanged(True)
        End If
    End Sub

    Private Sub txtbxOrderTurnaround_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxOrderTurnaround.TextChanged
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 And Me.itmslctrCurrOrder.SelectedIndex <> -1 Then
            _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).Turnaround = txtbxOrderTurnaround.Text
            SetChanged(True)
        End If
    End Sub

    Private Sub txtbxOrderInstructions_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxOrderInstructions.TextChanged
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 And Me.itmslctrCurrOrder.SelectedIndex <> -1 Then
            _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).OrderingInstructions = txtbxOrderInstructions.Text
            SetChanged(True)
        End If
    End Sub

    ''' <summary>
    ''' In a single-line If, statements joined by a colon all belong to the Then part, so SetChanged
    ''' runs only when both indexes are valid.
    ''' </summary>
    Private Sub txtbxNonDigital_TextChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxNonDigital.TextChanged
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 And Me.itmslctrCurrOrder.SelectedIndex <> -1 Then _
            _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).NonDigitalOrder = txtbxNonDigital.Text : SetChanged(True)
    End Sub

    ''' <summary>
    ''' Hands the dialog the selected order process and its DigitalOrders collection, with _Metadata
    ''' as base.
    ''' </summary>
    Private Sub btnDigitalOrderDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDigitalOrderDetails.Click
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 And Me.itmslctrCurrOrder.SelectedIndex <> -1 Then
            Dim frmDigitalStdOrder As New frmDigitalStandardOrder
            frmDigitalStdOrder.Base = _Metadata
            frmDigitalStdOrder.DigitalsParent = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex)
            frmDigitalStdOrder.Digitals = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).DigitalOrders
            ' AndAlso means HasChanged is read only after an OK result. The count label is then
            ' recomputed from the model with the same singular rule as LoadDistStandardOrder; for
            ' example, 2 digital orders give (2 orders).
            If frmDigitalStdOrder.ShowDialog = Windows.Forms.DialogResult.OK AndAlso frmDigitalStdOrder.HasChanged Then
                Dim tmpDigiCount As Integer = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).StandardOrderProcess.Item(itmslctrCurrOrder.SelectedIndex).DigitalOrders.Count
                If tmpDigiCount = 1 Then
                    lblDigitalCount.Text = "(" & tmpDigiCount.ToString & " order)"
                Else
                    lblDigitalCount.Text = "(" & tmpDigiCount.ToString & " orders)"
                End If
                SetChanged(True)
            End If
            frmDigitalStdOrder.Dispose()
        End If
    End Sub
#End Region
#Region "Available Time Period Info"
    ''' <summary>
    ''' Shows the selected distribution's available time period as a single date/time, a start and
    ''' stop range, or a list of date/times, enabling only the matching controls and panel. It can
    ''' also change the model: it seeds blank periods so the indexes it reads exist, and it replaces
    ''' an Unknown type with SingleDateTime.
    ''' </summary>
    Private Sub LoadDistTimePeriod()
        ' This tests the distribution selector, not a time selector. With no distributions every
        ' time control is blanked, the single radio is forced on, and the multiples selector is
        ' zeroed.
        If Me.itmslctrCurrDistribution.Maximum = 0 Then
            rdobtnDistSingDateTime.Checked = True
            rdobtnDistSingDateTime.Enabled = False
            rdobtnDistRangeDateTime.Enabled = False
            rdobtnDistMultDateTime.Enabled = False
            cmbxSingDistDate.Text = ""
            cmbxSingDistDate.Enabled = False
            cmbxSingDistTime.Text = ""
            cmbxSingDistTime.Enabled = False
            cmbxStartDistDate.Text = ""
            cmbxStartDistDate.Enabled = False
            cmbxStartDistTime.Text = ""
            cmbxStartDistTime.Enabled = False
            cmbxStopDistDate.Text = ""
            cmbxStopDistDate.Enabled = False
            cmbxStopDistTime.Text = ""
            cmbxStopDistTime.Enabled = False
            itmslctrCurrDistDateTime.Maximum = 0
            LoadDistTimeMultiples()
        Else
            rdobtnDistSingDateTime.Enabled = True
            rdobtnDistRangeDateTime.Enabled = True
            rdobtnDistMultDateTime.Enabled = True
            ' Makes sure TimePeriods(0) exists before the Select reads it; a new or just-cleared
            ' period list gains one entry with empty date and time.
            If _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods.Count = 0 Then
                _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.AddTimePeriod("", "")
            End If
            Select Case _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriodType
                Case FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.SingleDateTime
                    rdobtnDistSingDateTime.Checked = True
                    cmbxSingDistDate.Enabled = True
                    cmbxSingDistDate.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(0).CalendarDate
                    cmbxSingDistTime.Enabled = True
                    cmbxSingDistTime.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(0).TimeOfDay
                    cmbxStartDistDate.Text = ""
                    cmbxStartDistDate.Enabled = False
                    cmbxStartDistTime.Text = ""
                    cmbxStartDistTime.Enabled = False
                    cmbxStopDistDate.Text = ""
                    cmbxStopDistDate.Enabled = False
                    cmbxStopDistTime.Text = ""
                    cmbxStopDistTime.Enabled = False
                    itmslctrCurrDistDateTime.Maximum = 0
                    LoadDistTimeMultiples()
                Case FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.RangeDateTime
                    ' A range reads two entries, so a list of one gets a second blank entry.
                    ' Tracing a switch to range: the list is cleared, the seeding above makes it
                    ' 1, and this makes it 2, with index 0 as start and index 1 as stop.
                    If _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods.Count = 1 Then
                        _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.AddTimePeriod("", "")
                    End If
                    rdobtnDistRangeDateTime.Checked = True
                    cmbxStartDistDate.Enabled = True
                    cmbxStartDistDate.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(0).CalendarDate
                    cmbxStartDistTime.Enabled = True
                    cmbxStartDistTime.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(0).TimeOfDay
                    cmbxStopDistDate.Enabled = True
                    cmbxStopDistDate.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(1).CalendarDate
                    cmbxStopDistTime.Enabled = True
                    cmbxStopDistTime.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods(1).TimeOfDay
                    cmbxSingDistDate.Text = ""
                    cmbxSingDistDate.Enabled = False
                    cmbxSingDistTime.Text = ""
                    cmbxSingDistTime.Enabled = False
                    itmslctrCurrDistDateTime.Maximum = 0
                    LoadDistTimeMultiples()
                ' Each period becomes an item of the multiples selector, whose Maximum equals the
                ' count; after the seeding above that count is at least 1. LoadDistTimeMultiples
                ' then shows the selected period.
                Case FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.MultipleDateTimes
                    rdobtnDistMultDateTime.Checked = True
                    itmslctrCurrDistDateTime.Maximum = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods.Count
                    LoadDistTimeMultiples()
                    cmbxSingDistDate.Text = ""
                    cmbxSingDistDate.Enabled = False
                    cmbxSingDistTime.Text = ""
                    cmbxSingDistTime.Enabled = False
                    cmbxStartDistDate.Text = ""
                    cmbxStartDistDate.Enabled = False
                    cmbxStartDistTime.Text = ""
                    cmbxStartDistTime.Enabled = False
                    cmbxStopDistDate.Text = ""
                    cmbxStopDistDate.Enabled = False
                    cmbxStopDistTime.Text = ""
                    cmbxStopDistTime.Enabled = False
                ' An Unknown type is normalised to SingleDateTime with an empty list, and the
                ' routine calls itself. That inner call seeds one blank period and takes the
                ' single-date branch, then the outer call applies the panel visibility again.
                Case FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.Unknown
                    rdobtnDistSingDateTime.Checked = True
                    _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.SingleDateTime
                    _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods.Clear()
                    LoadDistTimePeriod()
            End Select
            ' Each panel's visibility follows its own radio button's Checked state as set by the
            ' branch above.
            pnlDistSingDateTime.Visible = rdobtnDistSingDateTime.Checked
            pnlDistMultDateTime.Visible = rdobtnDistMultDateTime.Checked
            pnlDistRangeDateTime.Visible = rdobtnDistRangeDateTime.Checked
        End If
    End Sub

    ''' <summary>
    ''' Shows the date and time of the period at itmslctrCurrDistDateTime.SelectedIndex. A Maximum
    ''' of 0, set by the single and range branches and by the empty state, blanks and disables both
    ''' boxes.
    ''' </summary>
    Private Sub LoadDistTimeMultiples()
        If itmslctrCurrDistDateTime.Maximum = 0 Then
            cmbxMultDistDate.Text = ""
            cmbxMultDistDate.Enabled = False
            cmbxMultDistTime.Text = ""
            cmbxMultDistTime.Enabled = False
        Else
            cmbxMultDistDate.Enabled = True
            cmbxMultDistDate.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods.Item(itmslctrCurrDistDateTime.SelectedIndex).CalendarDate
            cmbxMultDistTime.Enabled = True
            cmbxMultDistTime.Text = _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods.Item(itmslctrCurrDistDateTime.SelectedIndex).TimeOfDay
        End If
    End Sub

    ''' <summary>
    ''' Switching to a single date/time discards all existing periods, and the reload then seeds one
    ''' blank period, so the user starts from an empty date and time. Using MouseClick keeps the
    ''' Checked changes made during loads from reaching this handler.
    ''' </summary>
    Private Sub rdobtnDistSingDateTime_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnDistSingDateTime.MouseClick
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 Then
            If _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriodType _
                <> FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.SingleDateTime Then
                _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.SingleDateTime
                _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods.Clear()
                LoadDistTimePeriod()
                SetChanged(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switching to a range also clears the list; the reload then seeds two blank entries, start
    ''' and stop, before showing them.
    ''' </summary>
    Private Sub rdobtnDistRangeDateTime_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnDistRangeDateTime.MouseClick
        If Me.itmslctrCurrDistribution.SelectedIndex <> -1 Then
            If _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriodType _
                <> FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.RangeDateTime Then
                _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.RangeDateTime
                _Metadata.Distributions.Item(itmslctrCurrDistribution.SelectedIndex).AvailableTimePeriod.TimePeriods.Clear()
                LoadDistTimePeriod()
                SetChanged(True)
            End If
        End If
    End Sub
#End Region
#End Region

End Class
