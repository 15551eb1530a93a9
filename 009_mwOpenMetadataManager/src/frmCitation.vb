''' <summary>
''' Edits a citation on a working copy, so the caller's object is untouched until OK is clicked.
''' Setting Citation copies the given object into _Citation and fills the controls. Each control's
''' change handler then writes its text into _Citation and raises _HasChanged. btnOK copies the
''' working copy back into the original. Base and ShowLargerWork must be set before Citation,
''' because its setter passes both into the new working copy. The larger-work button opens a nested
''' instance of this form on the working copy's LargerWorkCitation, so those edits reach the caller
''' only through this form's OK.
''' </summary>
Public Class frmCitation

    ''' <summary>
    ''' The object the caller passed in. It is written only by btnOK_Click.
    ''' </summary>
    Private _RealCitation As FGDCMetadata.Shared.Citation
    Private _Citation As FGDCMetadata.Shared.Citation
    Private _Root As FGDCMetadata.MetadataMain
    Private _ShowLargerWork As Boolean
    Private _HasChanged As Boolean

    Public Property Citation() As FGDCMetadata.Shared.Citation
        Get
            Return _Citation
        End Get
        Set(ByVal Value As FGDCMetadata.Shared.Citation)
            ' The original is kept so OK can copy back into it. The copy passes Not
            ' _ShowLargerWork, so a top-level form (True) also copies the nested larger-work
            ' citation, while a nested form (False) copies only its own fields.
            _RealCitation = Value
            _Citation = New FGDCMetadata.Shared.Citation(Not _ShowLargerWork, _Root)
            CopyCitation(Value, _Citation, Not _ShowLargerWork)
            LoadSettings()
        End Set
    End Property

    Public Property Base() As FGDCMetadata.MetadataMain
        Get
            Return _Root
        End Get
        Set(ByVal Value As FGDCMetadata.MetadataMain)
            _Root = Value
        End Set
    End Property

    Public Property ShowLargerWork() As Boolean
        Get
            Return _ShowLargerWork
        End Get
        Set(ByVal Value As Boolean)
            _ShowLargerWork = Value
        End Set
    End Property

    Public ReadOnly Property HasChanged() As Boolean
        Get
            Return _HasChanged
        End Get
    End Property

#Region "General Functions"

    ''' <summary>
    ''' Assigning Text fires each control's TextChanged handler, which writes the same value back
    ''' into _Citation and sets _HasChanged. The flag is therefore cleared at the end, so a freshly
    ''' loaded citation counts as unchanged.
    ''' </summary>
    Private Sub LoadSettings()
        Me.txtbxTitle.Text = _Citation.Title

        Me.itmslctrCurrOriginator.Maximum = _Citation.Originators.Count

        Me.cmbxPublicationDateOptions.Text = _Citation.PublicationDate
        Me.cmbxPublicationTime.Text = _Citation.PublicationTime
        Me.txtbxEdition.Text = _Citation.Edition
        Me.cmbxPresentationForm.Text = _Citation.DataPresentationFormat
        Me.txtbxOtherCitation.Text = _Citation.OtherCitationDetails

        Me.itmslctrCurrLinkage.Maximum = _Citation.OnlineLinkages.Count

        Me.txtbxSeriesName.Text = _Citation.SeriesInformation.SeriesName
        Me.txtbxIssueIdent.Text = _Citation.SeriesInformation.IssueIdentification

        Me.txtbxPublicationPlace.Text = _Citation.PublicationInformation.PublicationPlace
        Me.txtbxPublisher.Text = _Citation.PublicationInformation.Publisher

        LoadScroll()

        _HasChanged = False
    End Sub

    ''' <summary>
    ''' Filling the two current-entry boxes fires their TextChanged handlers, so the incoming flag
    ''' is saved and restored. A selector index of -1 means no entry is selected: the box is cleared
    ''' and disabled.
    ''' </summary>
    Private Sub LoadScroll()
        Dim bKeepValue As Boolean = _HasChanged

        If Me.itmslctrCurrOriginator.SelectedIndex = -1 Then
            Me.txtbxCurrOriginator.Text = ""
            Me.txtbxCurrOriginator.Enabled = False
        Else
            Me.txtbxCurrOriginator.Text = _Citation.Originators(Me.itmslctrCurrOriginator.SelectedIndex)
            Me.txtbxCurrOriginator.Enabled = True
        End If

        If Me.itmslctrCurrLinkage.SelectedIndex = -1 Then
            Me.txtbxCurrLink.Text = ""
            Me.txtbxCurrLink.Enabled = False
        Else
            Me.txtbxCurrLink.Text = _Citation.OnlineLinkages(Me.itmslctrCurrLinkage.SelectedIndex)
            Me.txtbxCurrLink.Enabled = True
        End If

        _HasChanged = bKeepValue
    End Sub

    ''' <summary>
    ''' Copies field by field, rebuilding both lists entry by entry, so the output keeps its own
    ''' list objects. When IsLargerWork is False it recurses once with True into LargerWorkCitation,
    ''' so recursion stops after one nested level.
    ''' </summary>
    Private Sub CopyCitation(ByRef CiteSource As FGDCMetadata.Shared.Citation, ByRef CiteOutput As FGDCMetadata.Shared.Citation, ByVal IsLargerWork As Boolean)
        CiteOutput.DataPresentationFormat = CiteSource.DataPresentationFormat
        CiteOutput.Edition = CiteSource.Edition

        ' Clearing first stops entries from piling up when the same output is copied into more
        ' than once, as happens on repeated OK clicks.
        CiteOutput.OnlineLinkages.Clear()
        For i As Integer = 0 To CiteSource.OnlineLinkages.Count - 1
            CiteOutput.OnlineLinkages.Add(CiteSource.OnlineLinkages(i))
        Next i

        CiteOutput.Originators.Clear()
        For i As Integer = 0 To CiteSource.Originators.Count - 1
            CiteOutput.Originators.Add(CiteSource.Originators(i))
        Next i
        CiteOutput.OtherCitationDetails = CiteSource.OtherCitationDetails

        CiteOutput.PublicationDate = CiteSource.PublicationDate
        CiteOutput.PublicationTime = CiteSource.PublicationTime

        CiteOutput.PublicationInformation.PublicationPlace = CiteSource.PublicationInformation.PublicationPlace
        CiteOutput.PublicationInformation.Publisher = CiteSource.PublicationInformation.Publisher

        CiteOutput.SeriesInformation.IssueIdentification = CiteSource.SeriesInformation.IssueIdentification
        CiteOutput.SeriesInformation.SeriesName = CiteSource.SeriesInformation.SeriesName

        CiteOutput.Title = CiteSource.Title

        If Not IsLargerWork Then
            CopyCitation(CiteSource.LargerWorkCitation, CiteOutput.LargerWorkCitation, True)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Visibility is applied when the form is shown, so ShowLargerWork must be set before the form
    ''' is displayed.
    ''' </summary>
    Private Sub frmCitation_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        btnLargerWork.Visible = _ShowLargerWork
    End Sub

    ''' <summary>
    ''' Only this handler writes edits to the caller's citation. Closing by any other route leaves
    ''' _RealCitation as it was. When this is a top-level form, the copy also carries over edits
    ''' made in a nested larger-work form.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        CopyCitation(_Citation, _RealCitation, Not _ShowLargerWork)
    End Sub

    Private Sub btnLargerWork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLargerWork.Click
        ' ShowLargerWork and Base are set before Citation because the Citation setter uses both.
        ' The nested form edits _Citation.LargerWorkCitation, which belongs to this working copy
        ' and not to the caller's object.
        Dim LargerWork As New frmCitation

        LargerWork.ShowLargerWork = False
        LargerWork.Base = _Root
        LargerWork.Citation = _Citation.LargerWorkCitation

        ' The nested change flag is taken into this form only when the dialog returns OK.
        If LargerWork.ShowDialog = Windows.Forms.DialogResult.OK Then
            If LargerWork.HasChanged Then
                _HasChanged = True
            End If
        End If
    End Sub

#Region "Originator Control"

    ''' <summary>
    ''' Filling the box fires txtbxCurrOriginator_TextChanged, which writes the same value back and
    ''' sets the flag. Saving and restoring the flag keeps plain browsing from counting as an edit.
    ''' </summary>
    Private Sub itmslctrCurrOriginator_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrOriginator.ItemSelected
        Dim bKeepValue As Boolean = _HasChanged

        If itmslctrCurrOriginator.SelectedIndex <> -1 Then
            txtbxCurrOriginator.Text = _Citation.Originators(IndexSelected)
        End If

        _HasChanged = bKeepValue
    End Sub

    ''' <summary>
    ''' A blank entry is appended to the working list. LoadScroll then shows whichever originator
    ''' the selector has selected, and focus moves to the box for typing.
    ''' </summary>
    Private Sub itmslctrCurrOriginator_ItemAdded() Handles itmslctrCurrOriginator.ItemAdded
        _Citation.Originators.Add("")
        LoadScroll()

        txtbxCurrOriginator.Select()

        _HasChanged = True
    End Sub

    ''' <summary>
    ''' IndexDeleted comes from the selector and is used directly as the list position.
    ''' </summary>
    Private Sub itmslctrCurrOriginator_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrOriginator.ItemDeleted
        _Citation.Originators.RemoveAt(IndexDeleted)
        LoadScroll()

        _HasChanged = True
    End Sub

    ''' <summary>
    ''' When the selector index is -1 the box is cleared and disabled, so nothing is written back.
    ''' This also covers the clearing that LoadScroll does itself.
    ''' </summary>
    Private Sub txtbxCurrOriginator_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxCurrOriginator.TextChanged
        If itmslctrCurrOriginator.SelectedIndex <> -1 Then
            _Citation.Originators(itmslctrCurrOriginator.SelectedIndex) = txtbxCurrOriginator.Text

            _HasChanged = True
        End If
    End Sub

#End Region

#Region "Basic Control"

    Private Sub txtbxTitle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxTitle.TextChanged
        _Citation.Title = txtbxTitle.Text

        _HasChanged = True
    End Sub

    Private Sub cmbxPublicationDateOptions_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxPublicationDateOptions.TextChanged
        _Citation.PublicationDate = cmbxPublicationDateOptions.Text

        _HasChanged = True
    End Sub

    Private Sub cmbxPublicationTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxPublicationTime.TextChanged
        _Citation.PublicationTime = cmbxPublicationTime.Text

        _HasChanged = True
    End Sub

    Private Sub txtbxEdition_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEdition.TextChanged
        _Citation.Edition = txtbxEdition.Text

        _HasChanged = True
    End Sub

    Private Sub cmbxPresentationForm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxPresentationForm.TextChanged
        _Citation.DataPresentationFormat = cmbxPresentationForm.Text

        _HasChanged = True
    End Sub

    Private Sub txtbxOtherCitation_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxOtherCitation.TextChanged
        _Citation.OtherCitationDetails = txtbxOtherCitation.Text

        _HasChanged = True
    End Sub

#End Region

#Region "Location Control"

    ''' <summary>
    ''' Same as the originator selection: the flag is kept so that loading a linkage into the box
    ''' does not mark the citation as edited.
    ''' </summary>
    Private Sub itmslctrCurrLinkage_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrLinkage.ItemSelected
        Dim bKeepValue As Boolean = _HasChanged

        If itmslctrCurrLinkage.SelectedIndex <> -1 Then
            txtbxCurrLink.Text = _Citation.OnlineLinkages(IndexSelected)
        End If

        _HasChanged = bKeepValue
    End Sub

    ''' <summary>
    ''' Appends a blank linkage, refreshes the boxes and focuses the link box, matching the
    ''' originator add.
    ''' </summary>
    Private Sub itmslctrCurrLinkage_ItemAdded() Handles itmslctrCurrLinkage.ItemAdded
        _Citation.OnlineLinkages.Add("")
        LoadScroll()

        txtbxCurrLink.Select()

        _HasChanged = True
    End Sub

    Private Sub itmslctrCurrLinkage_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrLinkage.ItemDeleted
        _Citation.OnlineLinkages.RemoveAt(IndexDeleted)
        LoadScroll()

        _HasChanged = True
    End Sub

    ''' <summary>
    ''' The guard skips the write when no linkage is selected, including when LoadScroll empties the
    ''' box.
    ''' </summary>
    Private Sub txtbxCurrLink_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxCurrLink.TextChanged
        If itmslctrCurrLinkage.SelectedIndex <> -1 Then
            _Citation.OnlineLinkages(itmslctrCurrLinkage.SelectedIndex) = txtbxCurrLink.Text

            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Series and publication fields are sub-objects of the citation, so these handlers write into
    ''' the nested objects on the working copy.
    ''' </summary>
    Private Sub txtbxSeriesName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSeriesName.TextChanged
        _Citation.SeriesInformation.SeriesName = txtbxSeriesName.Text

        _HasChanged = True
    End Sub

    Private Sub txtbxIssueIdent_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxIssueIdent.TextChanged
        _Citation.SeriesInformation.IssueIdentification = txtbxIssueIdent.Text

        _HasChanged = True
    End Sub

    Private Sub txtbxPublicationPlace_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxPublicationPlace.TextChanged
        _Citation.PublicationInformation.PublicationPlace = txtbxPublicationPlace.Text

        _HasChanged = True
    End Sub

    Private Sub txtbxPublisher_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxPublisher.TextChanged
        _Citation.PublicationInformation.Publisher = txtbxPublisher.Text

        _HasChanged = True
    End Sub

#End Region

End Class
