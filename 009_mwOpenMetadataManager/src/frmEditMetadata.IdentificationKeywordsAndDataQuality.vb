Option Strict On
Option Explicit On


Partial Public Class frmEditMetadata
    Inherits System.Windows.Forms.Form

#Region "Identification"

#Region "Keywords"

#Region "Theme"

    ''' <summary>
    ''' Load in the selected temporal keyword
    ''' </summary>
    Private Sub LoadTemporalKeywordsKeys()

        ' Precondition: a temporal keyword set is selected, since its index is read without a
        ' check. An empty set clears and disables the keyword box so nothing can be typed against
        ' a missing keyword. Otherwise the keyword at the inner selector's index is shown.
        If _Metadata.Identification.Keywords.TemporalKeywords(itmslctrCurrTemporal.SelectedIndex).Keywords.Count = 0 Then
            txtbxCurrKeywordTemporal.Text = ""
            txtbxCurrKeywordTemporal.Enabled = False
        Else
            txtbxCurrKeywordTemporal.Enabled = True
            ' Neither the outer nor the inner index is checked for -1 on this path, so both must
            ' lie inside their lists whenever the set holds at least one keyword. For a set with
            ' three keywords, the inner index must be 0, 1 or 2.
            txtbxCurrKeywordTemporal.Text = _Metadata.Identification.Keywords.TemporalKeywords(itmslctrCurrTemporal.SelectedIndex).Keywords(itmslctrCurrKeywordTemporal.SelectedIndex)
        End If

    End Sub

    ''' <summary>
    ''' The IndexSelected argument is not read here. Selecting a set changes nothing in the record
    ''' by itself. Only the boxes are refilled for the chosen set.
    ''' </summary>
    Private Sub itmslctrCurrTheme_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrTheme.ItemSelected

        ' Loading assigns Text to the boxes, which raises their TextChanged handlers and, through
        ' them, SetChanged. The flag is held for the whole load to mark those writes as coming
        ' from the form rather than from the user.
        _DisableChange = True
        LoadThemeKeywords()
        _DisableChange = False

    End Sub

    Private Sub itmslctrCurrTheme_ItemAdded() Handles itmslctrCurrTheme.ItemAdded

        ' The new set is built with the keyword collection and the record as its owners. The view
        ' is then reloaded to show it.
        _Metadata.Identification.Keywords.ThemeKeywords.Add(New FGDCMetadata.IdentificationClasses.KeywordSet(_Metadata.Identification.Keywords, _Metadata))
        ' Unlike the select and delete handlers, this reload runs without raising _DisableChange.
        ' Any TextChanged writes it triggers therefore run with the flag in whatever state it
        ' already has.
        LoadThemeKeywords()
        ' The explicit call is needed because a reload need not raise TextChanged at all. A
        ' Windows Forms text box raises it only when the assigned text differs from the text it
        ' already holds.
        SetChanged(True)

    End Sub

    ''' <summary>
    ''' IndexDeleted is passed straight to RemoveAt with no range check, so the selector must report
    ''' a position that exists in ThemeKeywords.
    ''' </summary>
    Private Sub itmslctrCurrTheme_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrTheme.ItemDeleted

        _DisableChange = True
        ' The entry is removed before the reload so the loader reads the shortened list.
        _Metadata.Identification.Keywords.ThemeKeywords.RemoveAt(IndexDeleted)
        LoadThemeKeywords()
        _DisableChange = False
        ' The flag is lowered before this call, so this SetChanged runs with _DisableChange false.
        ' Any calls made during the reload ran with it true.
        SetChanged(True)

    End Sub

    ''' <summary>
    ''' The handler does not read _DisableChange itself. Text assigned by the form is written into
    ''' Thesarus of the selected set just as typed text is.
    ''' </summary>
    Private Sub txtbxThesarusTheme_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxThesarusTheme.TextChanged

        ' An index of -1 means no set is selected, and the edit is dropped rather than written to
        ' the list.
        If itmslctrCurrTheme.SelectedIndex <> -1 Then
            _Metadata.Identification.Keywords.ThemeKeywords(itmslctrCurrTheme.SelectedIndex).Thesarus = txtbxThesarusTheme.Text
            SetChanged(True)
        End If

    End Sub

    ''' <summary>
    ''' Choosing a keyword only refreshes the keyword box under the flag. The set stays the one
    ''' chosen in itmslctrCurrTheme.
    ''' </summary>
    Private Sub itmslctrCurrKeywordTheme_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrKeywordTheme.ItemSelected

        _DisableChange = True
        LoadThemeKeywordsKeys()
        _DisableChange = False

    End Sub

    Private Sub itmslctrCurrKeywordTheme_ItemAdded() Handles itmslctrCurrKeywordTheme.ItemAdded

        ' A new keyword starts as an empty string. Focus then moves to the keyword box so the user
        ' can type straight into it. A theme set must be selected, since its index is used without
        ' a check.
        _Metadata.Identification.Keywords.ThemeKeywords(itmslctrCurrTheme.SelectedIndex).Keywords.Add("")
        LoadThemeKeywordsKeys()
        ' Select gives the box the input focus. Typing then goes to whichever keyword
        ' itmslctrCurrKeywordTheme has selected, through txtbxCurrKeywordTheme_TextChanged.
        txtbxCurrKeywordTheme.Select()
        SetChanged(True)

    End Sub

    Private Sub itmslctrCurrKeywordTheme_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrKeywordTheme.ItemDeleted

        ' The keyword is removed from the set chosen in the outer selector, at the position the
        ' keyword selector reports.
        _Metadata.Identification.Keywords.ThemeKeywords(itmslctrCurrTheme.SelectedIndex).Keywords.RemoveAt(IndexDeleted)
        ' Unlike deleting a whole set, this path reloads the keyword view without raising
        ' _DisableChange around it.
        LoadThemeKeywordsKeys()
        SetChanged(True)

    End Sub

    Private Sub txtbxCurrKeywordTheme_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCurrKeywordTheme.TextChanged

        ' Only the inner index is tested here. The outer itmslctrCurrTheme index is used
        ' unchecked, so this write relies on a theme set being selected whenever a keyword is.
        If itmslctrCurrKeywordTheme.SelectedIndex <> -1 Then
            ' Two indexes are used here: the outer selector picks the set, and the inner one picks
            ' the keyword within it.
            _Metadata.Identification.Keywords.ThemeKeywords(itmslctrCurrTheme.SelectedIndex).Keywords(itmslctrCurrKeywordTheme.SelectedIndex) = txtbxCurrKeywordTheme.Text
            SetChanged(True)
        End If

    End Sub

#End Region

#Region "Place"

    ''' <summary>
    ''' The place handlers mirror the theme handlers. They act on PlaceKeywords through
    ''' itmslctrCurrPlace and itmslctrCurrKeywordPlace and their own text boxes.
    ''' </summary>
    Private Sub itmslctrCurrPlace_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrPlace.ItemSelected

        _DisableChange = True
        LoadPlaceKeywords()
        _DisableChange = False

    End Sub

    Private Sub itmslctrCurrPlace_ItemAdded() Handles itmslctrCurrPlace.ItemAdded

        ' Each new place set is built with the keyword collection and the record as its owners,
        ' then appended at the end of PlaceKeywords.
        _Metadata.Identification.Keywords.PlaceKeywords.Add(New FGDCMetadata.IdentificationClasses.KeywordSet(_Metadata.Identification.Keywords, _Metadata))
        LoadPlaceKeywords()
        SetChanged(True)

    End Sub

    Private Sub itmslctrCurrPlace_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrPlace.ItemDeleted

        _DisableChange = True
        ' The set is removed before the reload, so LoadPlaceKeywords sees the shortened list while
        ' the flag is still raised.
        _Metadata.Identification.Keywords.PlaceKeywords.RemoveAt(IndexDeleted)
        LoadPlaceKeywords()
        _DisableChange = False
        SetChanged(True)

    End Sub

    Private Sub txtbxThesarusPlace_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxThesarusPlace.TextChanged

        If itmslctrCurrPlace.SelectedIndex <> -1 Then
            _Metadata.Identification.Keywords.PlaceKeywords(itmslctrCurrPlace.SelectedIndex).Thesarus = txtbxThesarusPlace.Text
            SetChanged(True)
        End If

    End Sub

    Private Sub itmslctrCurrKeywordPlace_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrKeywordPlace.ItemSelected

        _DisableChange = True
        LoadPlaceKeywordsKeys()
        _DisableChange = False

    End Sub

    Private Sub itmslctrCurrKeywordPlace_ItemAdded() Handles itmslctrCurrKeywordPlace.ItemAdded

        ' Precondition: a place set is selected, since itmslctrCurrPlace.SelectedIndex is used
        ' unchecked as the list position. The new keyword is an empty string appended to that set.
        _Metadata.Identification.Keywords.PlaceKeywords(itmslctrCurrPlace.SelectedIndex).Keywords.Add("")
        LoadPlaceKeywordsKeys()
        txtbxCurrKeywordPlace.Select()
        SetChanged(True)

    End Sub

    Private Sub itmslctrCurrKeywordPlace_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrKeywordPlace.ItemDeleted

        _Metadata.Identification.Keywords.PlaceKeywords(itmslctrCurrPlace.SelectedIndex).Keywords.RemoveAt(IndexDeleted)
        LoadPlaceKeywordsKeys()
        SetChanged(True)

    End Sub

    Private Sub txtbxCurrKeywordPlace_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCurrKeywordPlace.TextChanged

        If itmslctrCurrKeywordPlace.SelectedIndex <> -1 Then
            ' Both indexes address the nested list. The outer one picks the place set and the
            ' inner one picks the keyword, and only the inner one was tested against -1.
            _Metadata.Identification.Keywords.PlaceKeywords(itmslctrCurrPlace.SelectedIndex).Keywords(itmslctrCurrKeywordPlace.SelectedIndex) = txtbxCurrKeywordPlace.Text
            SetChanged(True)
        End If

    End Sub

#End Region

#Region "Stratum"

    ''' <summary>
    ''' The stratum handlers mirror the theme handlers. They act on StratumKeywords through
    ''' itmslctrCurrStratum and itmslctrCurrKeywordStratum.
    ''' </summary>
    Private Sub itmslctrCurrStratum_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrStratum.ItemSelected

        _DisableChange = True
        LoadStratumKeywords()
        _DisableChange = False

    End Sub

    Private Sub itmslctrCurrStratum_ItemAdded() Handles itmslctrCurrStratum.ItemAdded

        _Metadata.Identification.Keywords.StratumKeywords.Add(New FGDCMetadata.IdentificationClasses.KeywordSet(_Metadata.Identification.Keywords, _Metadata))
        LoadStratumKeywords()
        SetChanged(True)

    End Sub

    Private Sub itmslctrCurrStratum_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrStratum.ItemDeleted

        _DisableChange = True
        ' RemoveAt takes IndexDeleted directly, so the position reported by the selector must
        ' exist in StratumKeywords.
        _Metadata.Identification.Keywords.StratumKeywords.RemoveAt(IndexDeleted)
        LoadStratumKeywords()
        _DisableChange = False
        SetChanged(True)

    End Sub

    Private Sub txtbxThesarusStratum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxThesarusStratum.TextChanged

        If itmslctrCurrStratum.SelectedIndex <> -1 Then
            _Metadata.Identification.Keywords.StratumKeywords(itmslctrCurrStratum.SelectedIndex).Thesarus = txtbxThesarusStratum.Text
            SetChanged(True)
        End If

    End Sub

    Private Sub itmslctrCurrKeywordStratum_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrKeywordStratum.ItemSelected

        _DisableChange = True
        LoadStratumKeywordsKeys()
        _DisableChange = False

    End Sub

    Private Sub itmslctrCurrKeywordStratum_ItemAdded() Handles itmslctrCurrKeywordStratum.ItemAdded

        ' A stratum set must be selected, because its index is read without a check before the
        ' empty keyword is appended.
        _Metadata.Identification.Keywords.StratumKeywords(itmslctrCurrStratum.SelectedIndex).Keywords.Add("")
        LoadStratumKeywordsKeys()
        txtbxCurrKeywordStratum.Select()
        SetChanged(True)

    End Sub

    Private Sub itmslctrCurrKeywordStratum_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrKeywordStratum.ItemDeleted

        _Metadata.Identification.Keywords.StratumKeywords(itmslctrCurrStratum.SelectedIndex).Keywords.RemoveAt(IndexDeleted)
        LoadStratumKeywordsKeys()
        SetChanged(True)

    End Sub

    Private Sub txtbxCurrKeywordStratum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCurrKeywordStratum.TextChanged

        If itmslctrCurrKeywordStratum.SelectedIndex <> -1 Then
            ' The outer stratum index is used unchecked, while the inner one was tested against -1
            ' just above.
            _Metadata.Identification.Keywords.StratumKeywords(itmslctrCurrStratum.SelectedIndex).Keywords(itmslctrCurrKeywordStratum.SelectedIndex) = txtbxCurrKeywordStratum.Text
            SetChanged(True)
        End If

    End Sub

#End Region

#Region "Temporal"

    ''' <summary>
    ''' The temporal handlers mirror the theme handlers. Their keyword view is filled by
    ''' LoadTemporalKeywordsKeys, which chooses its layout from the keyword count of the current
    ''' set.
    ''' </summary>
    Private Sub itmslctrCurrTemporal_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrTemporal.ItemSelected

        _DisableChange = True
        LoadTemporalKeywords()
        _DisableChange = False

    End Sub

    Private Sub itmslctrCurrTemporal_ItemAdded() Handles itmslctrCurrTemporal.ItemAdded

        _Metadata.Identification.Keywords.TemporalKeywords.Add(New FGDCMetadata.IdentificationClasses.KeywordSet(_Metadata.Identification.Keywords, _Metadata))
        LoadTemporalKeywords()
        SetChanged(True)

    End Sub

    Private Sub itmslctrCurrTemporal_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrTemporal.ItemDeleted

        _DisableChange = True
        ' The set at IndexDeleted is dropped first. LoadTemporalKeywords then runs under the
        ' raised flag against the shortened list.
        _Metadata.Identification.Keywords.TemporalKeywords.RemoveAt(IndexDeleted)
        LoadTemporalKeywords()
        _DisableChange = False
        SetChanged(True)

    End Sub

    Private Sub txtbxThesarusTemporal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxThesarusTemporal.TextChanged

        If itmslctrCurrTemporal.SelectedIndex <> -1 Then
            _Metadata.Identification.Keywords.TemporalKeywords(itmslctrCurrTemporal.SelectedIndex).Thesarus = txtbxThesarusTemporal.Text
            SetChanged(True)
        End If

    End Sub

    Private Sub itmslctrCurrKeywordTemporal_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrKeywordTemporal.ItemSelected

        _DisableChange = True
        ' LoadTemporalKeywordsKeys reads itmslctrCurrTemporal.SelectedIndex unchecked, so this
        ' selection is only valid while a temporal set is selected.
        LoadTemporalKeywordsKeys()
        _DisableChange = False

    End Sub

    Private Sub itmslctrCurrKeywordTemporal_ItemAdded() Handles itmslctrCurrKeywordTemporal.ItemAdded

        _Metadata.Identification.Keywords.TemporalKeywords(itmslctrCurrTemporal.SelectedIndex).Keywords.Add("")
        ' After the add the set holds at least one keyword. LoadTemporalKeywordsKeys therefore
        ' takes its filled branch and enables the box before Select gives it focus.
        LoadTemporalKeywordsKeys()
        txtbxCurrKeywordTemporal.Select()
        SetChanged(True)

    End Sub

    Private Sub itmslctrCurrKeywordTemporal_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrKeywordTemporal.ItemDeleted

        _Metadata.Identification.Keywords.TemporalKeywords(itmslctrCurrTemporal.SelectedIndex).Keywords.RemoveAt(IndexDeleted)
        ' If this removed the last keyword, the count is now zero. LoadTemporalKeywordsKeys then
        ' clears and disables the keyword box.
        LoadTemporalKeywordsKeys()
        SetChanged(True)

    End Sub

    Private Sub txtbxCurrKeywordTemporal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCurrKeywordTemporal.TextChanged

        If itmslctrCurrKeywordTemporal.SelectedIndex <> -1 Then
            ' The outer temporal index is used without its own -1 test. Only the inner keyword
            ' index is guarded.
            _Metadata.Identification.Keywords.TemporalKeywords(itmslctrCurrTemporal.SelectedIndex).Keywords(itmslctrCurrKeywordTemporal.SelectedIndex) = txtbxCurrKeywordTemporal.Text
            SetChanged(True)
        End If

    End Sub

#End Region

#End Region

#Region "AccessConstraint"

    Private Sub InitializeIDAccessConstraint()

        ' Each Initialize routine fills its boxes under the flag, so the write-back and SetChanged
        ' in the matching TextChanged handler run while it is raised.
        _DisableChange = True
        txtbxAccessConstraints.Text = _Metadata.Identification.AccessConstraints
        _DisableChange = False

    End Sub

    Private Sub txtbxAccessConstraints_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAccessConstraints.TextChanged

        ' Single-value fields need no index guard: the box text is copied into the record on every
        ' change.
        _Metadata.Identification.AccessConstraints = txtbxAccessConstraints.Text
        ' SetChanged(True) is called on every change, even one that puts back the original text.
        SetChanged(True)

    End Sub

#End Region

#Region "UseConstraint"

    ''' <summary>
    ''' The use constraint follows the access constraint pattern: one field, filled from the record
    ''' under the flag and copied back on each change.
    ''' </summary>
    Private Sub InitializeIDUseConstraint()

        _DisableChange = True
        txtbxUseConstraints.Text = _Metadata.Identification.UseConstraints
        _DisableChange = False

    End Sub

    Private Sub txtbxUseConstraints_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxUseConstraints.TextChanged

        _Metadata.Identification.UseConstraints = txtbxUseConstraints.Text
        SetChanged(True)

    End Sub

#End Region

#Region "PointOfContact"

    ''' <summary>
    ''' This routine does not raise _DisableChange. It only assigns the point-of-contact box from
    ''' the record, and nothing here copies that box back into the record.
    ''' </summary>
    Private Sub InitializeIDPointOfContact()

        ' A name is shown only for organization-primary and person-primary contacts. Any other
        ' contact type leaves the box blank.
        If _Metadata.Identification.Contact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.OrgPrimary Then
            txtbxPointOfContact.Text = _Metadata.Identification.Contact.Organization
        ElseIf _Metadata.Identification.Contact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.PersonPrimary Then
            txtbxPointOfContact.Text = _Metadata.Identification.Contact.Person
        Else
            txtbxPointOfContact.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Contact editing is done in frmContact. This handler only hands over the record's contact and
    ''' then re-derives the displayed name from the record.
    ''' </summary>
    Private Sub btnPointOfContactDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPointOfContactDetails.Click

        ' A new dialog instance is created on every click.
        Dim CDialog As New frmContact

        ' The dialog receives the record's contact object and the whole record as its base.
        CDialog.Contact = _Metadata.Identification.Contact
        CDialog.Base = _Metadata
        ' The box is refreshed and the record marked changed only when the dialog returns OK and
        ' reports a change. A cancel leaves both untouched.
        If CDialog.ShowDialog = Windows.Forms.DialogResult.OK AndAlso CDialog.HasChanged Then
            ' The name is re-derived with the same rule as InitializeIDPointOfContact. If the two
            ' copies of the rule diverge, the box shows different names after a load and after an
            ' edit.
            If _Metadata.Identification.Contact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.OrgPrimary Then
                txtbxPointOfContact.Text = _Metadata.Identification.Contact.Organization
            ElseIf _Metadata.Identification.Contact.ContactType = FGDCMetadata.Shared.ContactClasses.ContactType.PersonPrimary Then
                txtbxPointOfContact.Text = _Metadata.Identification.Contact.Person
            Else
                txtbxPointOfContact.Text = ""
            End If
            ' HasChanged alone decides this call. The record is marked changed even when the
            ' displayed name ends up the same as before.
            SetChanged(True)
        End If

    End Sub

#End Region

#Region "BrowseGraphic"

    Private Sub InitializeIDBrowseGraphics()

        _DisableChange = True
        ' Maximum must be set from the list count before loading, because LoadBrowseGraphics picks
        ' between the empty and the filled layout from Maximum alone.
        itmslctrCurrGraphic.Maximum = _Metadata.Identification.BrowseGraphics.Count
        LoadBrowseGraphics()
        _DisableChange = False

    End Sub

    Private Sub LoadBrowseGraphics()

        ' With no graphics every box is cleared and disabled. Otherwise the selector's index is
        ' assumed to lie within the list.
        If itmslctrCurrGraphic.Maximum = 0 Then
            txtbxGraphicFilename.Text = ""
            txtbxGraphicFilename.Enabled = False
            txtbxGraphicDescription.Text = ""
            txtbxGraphicDescription.Enabled = False
            cmbxGraphicFileType.Text = ""
            cmbxGraphicFileType.Enabled = False
        Else
            txtbxGraphicFilename.Enabled = True
            txtbxGraphicFilename.Text = _Metadata.Identification.BrowseGraphics(itmslctrCurrGraphic.SelectedIndex).Filename
            txtbxGraphicDescription.Enabled = True
            txtbxGraphicDescription.Text = _Metadata.Identification.BrowseGraphics(itmslctrCurrGraphic.SelectedIndex).FileDescription
            cmbxGraphicFileType.Enabled = True
            ' FileType holds the bare extension that cmbxGraphicFileType_TextChanged stores. The
            ' block below maps it back to a display item.
            Dim strTemp As String = _Metadata.Identification.BrowseGraphics(itmslctrCurrGraphic.SelectedIndex).FileType
            ' The record holds only a short file type, so the first combo item containing it is
            ' shown instead, for example "jpg" becomes the item holding "(*.jpg)". With no match
            ' the stored value is shown as is. An empty value is skipped because every item
            ' contains the empty string, and the first item would always be picked.
            If strTemp <> "" Then
                ' Contains is a case-sensitive ordinal test. A stored "JPG" finds no "(*.jpg)"
                ' item and is shown as stored.
                For c As Integer = 0 To cmbxGraphicFileType.Items.Count - 1
                    If cmbxGraphicFileType.Items(c).ToString().Contains(strTemp) Then
                        strTemp = cmbxGraphicFileType.Items(c).ToString()
                        Exit For
                    End If
                Next
            End If
            ' Assigning Text raises cmbxGraphicFileType_TextChanged, which cuts the item text back
            ' to the extension before storing it. An item such as "JPEG (*.jpg)" is therefore
            ' written back as "jpg".
            cmbxGraphicFileType.Text = strTemp
        End If

    End Sub

    ''' <summary>
    ''' Selection only refills the three graphic boxes under the flag. The record is not changed by
    ''' this handler itself.
    ''' </summary>
    Private Sub itmslctrCurrGraphic_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrGraphic.ItemSelected

        _DisableChange = True
        LoadBrowseGraphics()
        _DisableChange = False

    End Sub

    Private Sub itmslctrCurrGraphic_ItemAdded() Handles itmslctrCurrGraphic.ItemAdded

        ' Each new graphic is created with the Identification section and the record as its
        ' owners, then appended at the end of BrowseGraphics.
        _Metadata.Identification.BrowseGraphics.Add(New FGDCMetadata.IdentificationClasses.BrowseGraphic(_Metadata.Identification, _Metadata))
        ' LoadBrowseGraphics branches on itmslctrCurrGraphic.Maximum, which this handler does not
        ' set. It works with whatever count the selector holds when it raises ItemAdded.
        LoadBrowseGraphics()
        SetChanged(True)

    End Sub

    Private Sub itmslctrCurrGraphic_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrGraphic.ItemDeleted

        _DisableChange = True
        ' The entry is removed before the reload. If it was the last one, LoadBrowseGraphics
        ' clears the boxes only when the selector's Maximum has reached zero.
        _Metadata.Identification.BrowseGraphics.RemoveAt(IndexDeleted)
        LoadBrowseGraphics()
        _DisableChange = False
        SetChanged(True)

    End Sub

    Private Sub txtbxGraphicFilename_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxGraphicFilename.TextChanged

        ' With no graphic selected the filename edit is discarded instead of being written to a
        ' list entry.
        If itmslctrCurrGraphic.SelectedIndex <> -1 Then
            _Metadata.Identification.BrowseGraphics(itmslctrCurrGraphic.SelectedIndex).Filename = txtbxGraphicFilename.Text
            SetChanged(True)
        End If

    End Sub

    Private Sub txtbxGraphicDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxGraphicDescription.TextChanged

        If itmslctrCurrGraphic.SelectedIndex <> -1 Then
            _Metadata.Identification.BrowseGraphics(itmslctrCurrGraphic.SelectedIndex).FileDescription = txtbxGraphicDescription.Text
            SetChanged(True)
        End If

    End Sub

    Private Sub cmbxGraphicFileType_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxGraphicFileType.TextChanged

        If itmslctrCurrGraphic.SelectedIndex <> -1 Then
            ' This runs only with a graphic selected, so the write below always has a target.
            Dim strTemp As String = cmbxGraphicFileType.Text
            If strTemp.Contains("(*.") Then
                ' The extension is cut out of the display text: what follows "(*." is taken, up to
                ' a closing parenthesis. For "JPEG (*.jpg)" that gives "jpg"; for "(*.tiff)" it
                ' gives "tiff". Text without "(*." is stored exactly as typed.
                strTemp = strTemp.Substring(strTemp.IndexOf("(*.") + 3)
                ' For "JPEG (*.jpg)", IndexOf("(*.") is 5, so Substring(8) gives "jpg)".
                ' IndexOf(")") is then 3, and Remove(3) leaves "jpg". Without a closing
                ' parenthesis, as in "(*.png", the remainder "png" is kept whole.
                If strTemp.Contains(")") Then
                    strTemp = strTemp.Remove(strTemp.IndexOf(")"))
                End If
            End If
            ' The record receives the bare extension, not the display text. An empty combo stores
            ' an empty string.
            _Metadata.Identification.BrowseGraphics(itmslctrCurrGraphic.SelectedIndex).FileType = strTemp
            SetChanged(True)
        End If

    End Sub

#End Region

#Region "DatasetCredit"

    Private Sub InitializeIDDatasetCredit()

        _DisableChange = True
        ' The dataset credit is a single field, loaded with the flag raised like the other
        ' Initialize routines.
        txtbxDataCredit.Text = _Metadata.Identification.DatasetCredit
        _DisableChange = False

    End Sub

    Private Sub txtbxDataCredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxDataCredit.TextChanged

        _Metadata.Identification.DatasetCredit = txtbxDataCredit.Text
        SetChanged(True)

    End Sub

#End Region

#Region "Security"

    Private Sub InitializeIDSecurity()

        _DisableChange = True
        txtbxSecurityClassificationSystem.Text = _Metadata.Identification.SecurityInfo.ClassificationSystem
        ' The classification is assigned to the combo's Text property, not chosen by item index,
        ' so the stored string is passed over exactly as held in the record.
        cmbxSecurityClassification.Text = _Metadata.Identification.SecurityInfo.Classification
        txtbxSecHandlingDescription.Text = _Metadata.Identification.SecurityInfo.HandlingDescription
        _DisableChange = False

    End Sub


    Private Sub txtbxSecurityClassificationSystem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSecurityClassificationSystem.TextChanged

        _Metadata.Identification.SecurityInfo.ClassificationSystem = txtbxSecurityClassificationSystem.Text
        SetChanged(True)

    End Sub

    Private Sub cmbxSecurityClassification_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxSecurityClassification.TextChanged

        ' Whatever Text the combo reports is stored verbatim, whether it came from the list or was
        ' typed.
        _Metadata.Identification.SecurityInfo.Classification = cmbxSecurityClassification.Text
        SetChanged(True)

    End Sub

    Private Sub txtbxSecHandlingDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSecHandlingDescription.TextChanged

        _Metadata.Identification.SecurityInfo.HandlingDescription = txtbxSecHandlingDescription.Text
        SetChanged(True)

    End Sub

#End Region

#Region "Environment"

    Private Sub InitializeIDEnvironment()

        _DisableChange = True
        txtbxDataSetEnvironment.Text = _Metadata.Identification.Environment
        _DisableChange = False

    End Sub

    Private Sub txtbxDataSetEnvironment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxDataSetEnvironment.TextChanged

        _Metadata.Identification.Environment = txtbxDataSetEnvironment.Text
        SetChanged(True)

    End Sub

#End Region

#Region "CrossRef"

    Private Sub InitializeIDCrossRef()

        _DisableChange = True
        ' Maximum is set from the citation count before the load, because LoadCrossRefSelection
        ' picks its layout from Maximum.
        itmslctrCurrCrossRef.Maximum = _Metadata.Identification.CrossReferences.Count
        LoadCrossRefSelection()
        _DisableChange = False

    End Sub

    Private Sub LoadCrossRefSelection()

        ' For an empty list the title box and the details button are both disabled, so the
        ' citation dialog cannot be opened without a citation.
        If itmslctrCurrCrossRef.Maximum = 0 Then
            txtbxCrossRefTitle.Text = ""
            txtbxCrossRefTitle.Enabled = False
            btnCrossRefDetails.Enabled = False
        Else
            btnCrossRefDetails.Enabled = True
            txtbxCrossRefTitle.Enabled = True
            ' Only the title is shown in this form. Other citation fields are reached through
            ' frmCitation from btnCrossRefDetails_Click.
            txtbxCrossRefTitle.Text = _Metadata.Identification.CrossReferences(itmslctrCurrCrossRef.SelectedIndex).Title
        End If

    End Sub

    Private Sub itmslctrCurrCrossRef_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrCrossRef.ItemSelected

        _DisableChange = True
        LoadCrossRefSelection()
        _DisableChange = False

    End Sub

    Private Sub itmslctrCurrCrossRef_ItemAdded() Handles itmslctrCurrCrossRef.ItemAdded

        ' A new citation is built for the record and appended at the end of CrossReferences.
        _Metadata.Identification.CrossReferences.Add(New FGDCMetadata.Shared.Citation(False, _Metadata))
        LoadCrossRefSelection()
        SetChanged(True)

    End Sub

    Private Sub itmslctrCurrCrossRef_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrCrossRef.ItemDeleted

        ' The delete path reloads without raising _DisableChange, as the keyword-level deletes do.
        _Metadata.Identification.CrossReferences.RemoveAt(IndexDeleted)
        LoadCrossRefSelection()
        SetChanged(True)

    End Sub

    Private Sub btnCrossRefDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrossRefDetails.Click

        ' With no selection there is no citation to open, so the button does nothing.
        If itmslctrCurrCrossRef.SelectedIndex <> -1 Then
            Dim frmTemp As New frmCitation
            frmTemp.ShowLargerWork = True
            frmTemp.Base = _Metadata
            ' The dialog is handed the list entry itself, and the reload below reads the title
            ' back from that same position in CrossReferences.
            frmTemp.Citation = _Metadata.Identification.CrossReferences(itmslctrCurrCrossRef.SelectedIndex)
            ' After OK with a change, the title box is reloaded from the record, since the dialog
            ' may have edited the title.
            If frmTemp.ShowDialog = Windows.Forms.DialogResult.OK AndAlso frmTemp.HasChanged Then
                LoadCrossRefSelection()
                SetChanged(True)
            End If
        End If

    End Sub

#End Region

#End Region

#Region "DataQuality"

#Region "AttributeAccuracy"

    Private Sub InitializeDQAttrAccuracy()

        _DisableChange = True
        txtbxAccuracyReport.Text = _Metadata.DataQuality.AttributeAccuracy.AttributeAccuracy
        ' Maximum is set before LoadAttrAccuracy runs, because that method branches on it.
        itmslctrCurrAccuracyAssessment.Maximum = _Metadata.DataQuality.AttributeAccuracy.QuantAttributeAccuracyList.Count
        LoadAttrAccuracy()
        _DisableChange = False

    End Sub

    ''' <summary>
    ''' Like LoadBrowseGraphics, this fills the assessment boxes from Maximum. An empty list clears
    ''' and disables both boxes. Otherwise both show the entry at the selector's index, which is not
    ''' tested for -1 here.
    ''' </summary>
    Private Sub LoadAttrAccuracy()

        If itmslctrCurrAccuracyAssessment.Maximum = 0 Then
            txtbxAssessValue.Text = ""
            txtbxAssessValue.Enabled = False
            txtbxAssessExplanation.Text = ""
            txtbxAssessExplanation.Enabled = False
        Else
            txtbxAssessValue.Enabled = True
            txtbxAssessValue.Text = _Metadata.DataQuality.AttributeAccuracy.QuantAttributeAccuracyList(itmslctrCurrAccuracyAssessment.SelectedIndex).Value
            txtbxAssessExplanation.Enabled = True
            txtbxAssessExplanation.Text = _Metadata.DataQuality.AttributeAccuracy.QuantAttributeAccuracyList(itmslctrCurrAccuracyAssessment.SelectedIndex).Explanation
        End If

    End Sub

    Private Sub txtbxAccuracyReport_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAccuracyReport.TextChanged

        ' The overall accuracy report is one field, so it needs no selector guard and is copied on
        ' every change.
        _Metadata.DataQuality.AttributeAccuracy.AttributeAccuracy = txtbxAccuracyReport.Text
        SetChanged(True)

    End Sub

    Private Sub itmslctrCurrAccuracyAssessment_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrAccuracyAssessment.ItemSelected

        _DisableChange = True
        LoadAttrAccuracy()
        _DisableChange = False

    End Sub

    Private Sub itmslctrCurrAccuracyAssessment_ItemAdded() Handles itmslctrCurrAccuracyAssessment.ItemAdded

        ' Each new assessment is created with the record as its owner and appended after the
        ' existing ones.
        _Metadata.DataQuality.AttributeAccuracy.QuantAttributeAccuracyList.Add(New FGDCMetadata.Shared.AccuracyItem(_Metadata))
        LoadAttrAccuracy()
        SetChanged(True)

    End Sub

    Private Sub itmslctrCurrAccuracyAssessment_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrAccuracyAssessment.ItemDeleted

        ' IndexDeleted is used as the list position directly. The following load takes the empty
        ' branch only once the selector's Maximum is zero.
        _Metadata.DataQuality.AttributeAccuracy.QuantAttributeAccuracyList.RemoveAt(IndexDeleted)
        LoadAttrAccuracy()
        SetChanged(True)

    End Sub

    Private Sub txtbxAssessValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAssessValue.TextChanged

        ' Edits go to the assessment at the selector's index. With no selection they are dropped.
        If itmslctrCurrAccuracyAssessment.SelectedIndex <> -1 Then
            _Metadata.DataQuality.AttributeAccuracy.QuantAttributeAccuracyList(itmslctrCurrAccuracyAssessment.SelectedIndex).Value = txtbxAssessValue.Text
            SetChanged(True)
        End If

    End Sub

    Private Sub txtbxAssessExplanation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAssessExplanation.TextChanged

        If itmslctrCurrAccuracyAssessment.SelectedIndex <> -1 Then
            _Metadata.DataQuality.AttributeAccuracy.QuantAttributeAccuracyList(itmslctrCurrAccuracyAssessment.SelectedIndex).Explanation = txtbxAssessExplanation.Text
            SetChanged(True)
        End If

    End Sub

#End Region

#Region "Consistency"

    Private Sub InitializeDQConsistency()

        _DisableChange = True
        txtbxLogicalConsistency.Text = _Metadata.DataQuality.ConsistencyReport
        _DisableChange = False

    End Sub

    Private Sub txtbxLogicalConsistency_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLogicalConsistency.TextChanged

        ' The consistency report is one text field, copied into DataQuality on every change.
        _Metadata.DataQuality.ConsistencyReport = txtbxLogicalConsistency.Text
        SetChanged(True)

    End Sub

#End Region

#Region "Completeness"

    Private Sub InitializeDQCompleteness()

        _DisableChange = True
        txtbxCompleteness.Text = _Metadata.DataQuality.CompletenessReport
        _DisableChange = False

    End Sub

    Private Sub txtbxCompleteness_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCompleteness.TextChanged

        ' The completeness report follows the same one-field pattern, with no index or guard
        ' involved.
        _Metadata.DataQuality.CompletenessReport = txtbxCompleteness.Text
        SetChanged(True)

    End Sub

#End Region

#Region "PositionalAccuracy"

    Private Sub InitializeDQPosAccuracy()

        _DisableChange = True
        ' The two free-text reports are assigned before the lists are sized, all within the same
        ' raised flag.
        txtbxHorizontalAccuracyReport.Text = _Metadata.DataQuality.PositionalAccuracy.HorizontalAccuracy.HorizontalAccuracy
        txtbxVerticalAccuracyReport.Text = _Metadata.DataQuality.PositionalAccuracy.VerticalAccuracy.VerticalAccuracy
        ' Both maxima are set before loading, because LoadPositionalAccuracy tests each one.
        itmslctrCurrHorizAccuracyAssessment.Maximum = _Metadata.DataQuality.PositionalAccuracy.HorizontalAccuracy.QuantHorizontalAccuracyList.Count
        itmslctrCurrVertAccuracyAssessment.Maximum = _Metadata.DataQuality.PositionalAccuracy.VerticalAccuracy.QuantVerticalAccuracyList.Count
        LoadPositionalAccuracy()
        _DisableChange = False

    End Sub

    ''' <summary>
    ''' Horizontal and vertical assessments are refreshed together, so a selection in either
    ''' selector reloads both halves.
    ''' </summary>
    Private Sub LoadPositionalAccuracy()

        ' Each half is cleared and disabled on its own when its list is empty, regardless of the
        ' other.
        If itmslctrCurrHorizAccuracyAssessment.Maximum = 0 Then
            txtbxHorizontalValue.Text = ""
            txtbxHorizontalValue.Enabled = False
            txtbxHorizontalExplanation.Text = ""
            txtbxHorizontalExplanation.Enabled = False
        Else
            txtbxHorizontalValue.Enabled = True
            txtbxHorizontalValue.Text = _Metadata.DataQuality.PositionalAccuracy.HorizontalAccuracy.QuantHorizontalAccuracyList(itmslctrCurrHorizAccuracyAssessment.SelectedIndex).Value
            txtbxHorizontalExplanation.Enabled = True
            txtbxHorizontalExplanation.Text = _Metadata.DataQuality.PositionalAccuracy.HorizontalAccuracy.QuantHorizontalAccuracyList(itmslctrCurrHorizAccuracyAssessment.SelectedIndex).Explanation
        End If

        If itmslctrCurrVertAccuracyAssessment.Maximum = 0 Then
            txtbxVerticalValue.Text = ""
            txtbxVerticalValue.Enabled = False
            txtbxVerticalExplanation.Text = ""
            txtbxVerticalExplanation.Enabled = False
        Else
            txtbxVerticalValue.Enabled = True
            txtbxVerticalValue.Text = _Metadata.DataQuality.PositionalAccuracy.VerticalAccuracy.QuantVerticalAccuracyList(itmslctrCurrVertAccuracyAssessment.SelectedIndex).Value
            txtbxVerticalExplanation.Enabled = True
            txtbxVerticalExplanation.Text = _Metadata.DataQuality.PositionalAccuracy.VerticalAccuracy.QuantVerticalAccuracyList(itmslctrCurrVertAccuracyAssessment.SelectedIndex).Explanation
        End If

    End Sub

    Private Sub txtbxHorizontalAccuracyReport_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxHorizontalAccuracyReport.TextChanged

        ' The horizontal report text is a single field, written back on every change without any
        ' selector check.
        _Metadata.DataQuality.PositionalAccuracy.HorizontalAccuracy.HorizontalAccuracy = txtbxHorizontalAccuracyReport.Text
        SetChanged(True)

    End Sub


    ''' <summary>
    ''' A horizontal selection reloads both halves, because LoadPositionalAccuracy has no
    ''' horizontal-only path. The vertical boxes are given their current text again.
    ''' </summary>
    Private Sub itmslctrCurrHorizAccuracyAssessment_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrHorizAccuracyAssessment.ItemSelected

        _DisableChange = True
        LoadPositionalAccuracy()
        _DisableChange = False

    End Sub

    Private Sub itmslctrCurrHorizAccuracyAssessment_ItemAdded() Handles itmslctrCurrHorizAccuracyAssessment.ItemAdded

        _Metadata.DataQuality.PositionalAccuracy.HorizontalAccuracy.QuantHorizontalAccuracyList.Add(New FGDCMetadata.Shared.AccuracyItem(_Metadata))
        ' The horizontal half takes its filled branch only if the selector's Maximum already
        ' counts the new entry, since this handler does not set Maximum.
        LoadPositionalAccuracy()
        SetChanged(True)

    End Sub

    Private Sub itmslctrCurrHorizAccuracyAssessment_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrHorizAccuracyAssessment.ItemDeleted

        _Metadata.DataQuality.PositionalAccuracy.HorizontalAccuracy.QuantHorizontalAccuracyList.RemoveAt(IndexDeleted)
        ' After the removal, both halves are reloaded, and the vertical boxes are refilled from
        ' their own unchanged list.
        LoadPositionalAccuracy()
        SetChanged(True)

    End Sub

    Private Sub txtbxHorizontalValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxHorizontalValue.TextChanged

        ' Horizontal value edits go to the entry at the horizontal selector's index. With no
        ' selection they are dropped.
        If itmslctrCurrHorizAccuracyAssessment.SelectedIndex <> -1 Then
            _Metadata.DataQuality.PositionalAccuracy.HorizontalAccuracy.QuantHorizontalAccuracyList(itmslctrCurrHorizAccuracyAssessment.SelectedIndex).Value = txtbxHorizontalValue.Text
            SetChanged(True)
        End If

    End Sub

    Private Sub txtbxHorizontalExplanation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxHorizontalExplanation.TextChanged

        If itmslctrCurrHorizAccuracyAssessment.SelectedIndex <> -1 Then
            _Metadata.DataQuality.PositionalAccuracy.HorizontalAccuracy.QuantHorizontalAccuracyList(itmslctrCurrHorizAccuracyAssessment.SelectedIndex).Explanation = txtbxHorizontalExplanation.Text
            SetChanged(True)
        End If

    End Sub

    Private Sub txtbxVerticalAccuracyReport_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxVerticalAccuracyReport.TextChanged

        ' The vertical report is one field, copied into VerticalAccuracy on every change.
        _Metadata.DataQuality.PositionalAccuracy.VerticalAccuracy.VerticalAccuracy = txtbxVerticalAccuracyReport.Text
        SetChanged(True)

    End Sub


    ''' <summary>
    ''' The vertical selector reloads through the same shared routine, so the horizontal boxes are
    ''' refreshed as well.
    ''' </summary>
    Private Sub itmslctrCurrVertAccuracyAssessment_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrVertAccuracyAssessment.ItemSelected

        _DisableChange = True
        LoadPositionalAccuracy()
        _DisableChange = False

    End Sub

#End Region

#End Region

End Class
