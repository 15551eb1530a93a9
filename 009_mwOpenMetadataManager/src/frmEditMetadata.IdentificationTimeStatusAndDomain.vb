' Binds the identification part of the metadata record (time period, status, spatial domain and
' keywords) to the edit form's controls, in both directions. Initialize and Load routines copy
' values from _Metadata into combo boxes, text boxes and item selectors while _DisableChange is
' held True. The TextChanged handlers copy edited text back into the same objects and call
' SetChanged(True). Item selectors drive nested collections: the selected polygon picks which
' outer points and inner rings are shown, and the selected inner ring picks its points. Each
' selector's Maximum is therefore reset from the current collection count before the lower level
' is loaded, and empty collections blank and disable the dependent controls instead of being
' indexed.
Option Strict On
Option Explicit On

Imports mwOpenMetadataManager.frmUIEnumeratorClasses
Imports System.Windows.Forms
Imports System.Drawing
Partial Public Class frmEditMetadata
    Inherits System.Windows.Forms.Form

#Region "Identification"
#Region "Time"

    ''' <summary>
    ''' Refreshes the time-period editors after the period type or its stored periods change; it
    ''' never changes the type itself, only which panel shows and what the boxes hold.
    ''' </summary>
    Private Sub showhideIDTimePeriod()
        'Be sure that the selection events are not called because we are changing
        'value due to programmatic reasons, not user input.
        _DisableChange = True

        ' Each panel's visibility mirrors its own radio button, so with none checked (an Unknown
        ' type on a new record) all three stay hidden.
        pnlSingDateTime.Visible = rdobtnSingleDateTime.Checked
        pnlMultDateTime.Visible = rdobtnMultipleDateTime.Checked
        pnlRangeDateTime.Visible = rdobtnRangeDateTime.Checked

        ''Kludge to make sure that there is enough time periods in the arrays for
        ''the appropriate controls.
        If _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods.Count = 0 Then
            ' A new or freshly cleared record has zero periods, so one empty entry is added here;
            ' the single and multiple editors read and write entry 0 and need it to exist.
            _Metadata.Identification.TimePeriod.TimePeriodInfo.AddTimePeriod("", "")
        End If

        ' Only the controls of the stored type are refilled; the other panels keep their last text
        ' but stay hidden. An Unknown type matches no case and keeps just the placeholder entry
        ' added above.
        Select Case _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriodType


            Case FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.SingleDateTime
                cmbxSingDate.Text = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(0).CalendarDate
                cmbxSingTime.Text = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(0).TimeOfDay

            Case FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.RangeDateTime
                ' A range needs a start at entry 0 and a stop at entry 1. Example: after switching
                ' to Range the list was cleared, the step above added one entry, and this adds the
                ' second, giving Count 2.
                If _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods.Count = 1 Then
                    _Metadata.Identification.TimePeriod.TimePeriodInfo.AddTimePeriod("", "")
                End If
                cmbxStartDate.Text = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(0).CalendarDate
                cmbxStartTime.Text = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(0).TimeOfDay
                cmbxStopDate.Text = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(1).CalendarDate
                cmbxStopTime.Text = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(1).TimeOfDay

            Case FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.MultipleDateTimes
                ' The selector's upper bound tracks the number of stored dates, e.g. three periods
                ' give Maximum 3, while the boxes are filled from entry 0.
                ctrlslctrCurrDateTime.Maximum = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods.Count
                cmbxMultDate.Text = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(0).CalendarDate
                cmbxMultTime.Text = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(0).TimeOfDay
        End Select
        _DisableChange = False
    End Sub

    ''' <summary>
    ''' Checks the radio button of the stored period type (none for a new record, whose type is
    ''' Unknown) and fills currentness and the type's panel.
    ''' </summary>
    Private Sub InitializeIDTimePeriod()
        _DisableChange = True
        ' Currentness does not depend on the period type and is filled in every case, including
        ' Unknown.
        cmbxCurrentnessReference.Text = _Metadata.Identification.TimePeriod.Currentness
        ' Assigning Checked in code does not raise MouseClick, so the handlers below that clear
        ' the stored periods do not run during initialization.
        rdobtnSingleDateTime.Checked = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.SingleDateTime
        rdobtnRangeDateTime.Checked = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.RangeDateTime
        rdobtnMultipleDateTime.Checked = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.MultipleDateTimes
        showhideIDTimePeriod()
    End Sub

    ''' <summary>
    ''' Type switching is handled on MouseClick rather than CheckedChanged, so only a user click
    ''' reaches this code. Clicking the type that is already stored does nothing and keeps its
    ''' dates. Choosing another type discards all existing periods before the type is changed, and
    ''' showhideIDTimePeriod then adds the empty placeholder entries the new type needs.
    ''' </summary>
    Private Sub rdobtnSingleDateTime_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnSingleDateTime.MouseClick
        If _Metadata IsNot Nothing Then
            If Not _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.SingleDateTime Then
                ' Clearing must come before the refresh, because its count checks rebuild the list
                ' from empty. For example, Range ends with exactly two blank entries rather than
                ' the old entries plus placeholders.
                _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods.Clear()
                SetChanged(True)
                _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.SingleDateTime
                showhideIDTimePeriod()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the single handler; after the refresh a range holds two blank entries, one
    ''' for start and one for stop.
    ''' </summary>
    Private Sub rdobtnRangeDateTime_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnRangeDateTime.MouseClick
        If _Metadata IsNot Nothing Then
            If Not _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.RangeDateTime Then
                _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods.Clear()
                SetChanged(True)
                _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.RangeDateTime
                showhideIDTimePeriod()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern; after the refresh the list holds one blank entry and the date selector's
    ''' Maximum becomes 1.
    ''' </summary>
    Private Sub rdobtnMultipleDateTime_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnMultipleDateTime.MouseClick
        If _Metadata IsNot Nothing Then
            If Not _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.MultipleDateTimes Then
                _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods.Clear()
                SetChanged(True)
                _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriodType = FGDCMetadata.Shared.TimePeriodClasses.TimePeriodInfo.TimePeriodTypes.MultipleDateTimes
                showhideIDTimePeriod()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Currentness is stored on the time period object, not on any entry, so it survives the Clear
    ''' done when the period type changes.
    ''' </summary>
    Private Sub cmbxCurrentnessReference_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxCurrentnessReference.TextChanged
        _Metadata.Identification.TimePeriod.Currentness = cmbxCurrentnessReference.Text
        SetChanged(True)
    End Sub
    ''' <summary>
    ''' Writes to entry 0, which showhideIDTimePeriod and the delete handler below keep present in
    ''' the list.
    ''' </summary>
    Private Sub cmbxSingDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxSingDate.TextChanged
        _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(0).CalendarDate = cmbxSingDate.Text
        SetChanged(True)
    End Sub

    Private Sub cmbxSingTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxSingTime.TextChanged
        _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(0).TimeOfDay = cmbxSingTime.Text
        SetChanged(True)
    End Sub
    ''' <summary>
    ''' Start and stop share one list: start is entry 0 and stop is entry 1, the layout
    ''' showhideIDTimePeriod builds for a range.
    ''' </summary>
    Private Sub cmbxStartDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxStartDate.TextChanged
        _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(0).CalendarDate = cmbxStartDate.Text
        SetChanged(True)
    End Sub

    Private Sub cmbxStartTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxStartTime.TextChanged
        _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(0).TimeOfDay = cmbxStartTime.Text
        SetChanged(True)
    End Sub
    ''' <summary>
    ''' Requires at least two entries, which showhideIDTimePeriod ensures whenever the stored type
    ''' is a range.
    ''' </summary>
    Private Sub cmbxStopDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxStopDate.TextChanged
        _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(1).CalendarDate = cmbxStopDate.Text
        SetChanged(True)
    End Sub

    Private Sub cmbxStopTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxStopTime.TextChanged
        _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(1).TimeOfDay = cmbxStopTime.Text
        SetChanged(True)
    End Sub
    ''' <summary>
    ''' Edits go to whichever entry the selector currently points at, so the boxes must already show
    ''' that entry (see the ItemSelected handler).
    ''' </summary>
    Private Sub cmbxMultDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxMultDate.TextChanged
        _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(ctrlslctrCurrDateTime.SelectedIndex).CalendarDate = cmbxMultDate.Text
        SetChanged(True)
    End Sub

    Private Sub cmbxMultTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxMultTime.TextChanged
        _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(ctrlslctrCurrDateTime.SelectedIndex).TimeOfDay = cmbxMultTime.Text
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' Reloads both boxes from the newly selected entry. IndexSelected is not used; the selector's
    ''' SelectedIndex is read instead.
    ''' </summary>
    Private Sub ctrlslctrCurrDateTime_ItemSelected(ByVal IndexSelected As Integer) Handles ctrlslctrCurrDateTime.ItemSelected
        _DisableChange = True
        cmbxMultDate.Text = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(ctrlslctrCurrDateTime.SelectedIndex).CalendarDate
        cmbxMultTime.Text = _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(ctrlslctrCurrDateTime.SelectedIndex).TimeOfDay
        _DisableChange = False
    End Sub

    ''' <summary>
    ''' Appends a blank entry to match the new selector item and moves focus to the date box; the
    ''' boxes themselves are not reloaded here.
    ''' </summary>
    Private Sub ctrlslctrCurrDateTime_ItemAdded() Handles ctrlslctrCurrDateTime.ItemAdded
        _DisableChange = True
        _Metadata.Identification.TimePeriod.TimePeriodInfo.AddTimePeriod("", "")
        cmbxMultDate.Select()
        _DisableChange = False
    End Sub

    ''' <summary>
    ''' Keeps the list at one entry or more. With several entries the deleted index is removed, but
    ''' the last remaining entry is blanked in place, so entry 0 always exists. Example: Count 3 and
    ''' deleting index 1 leaves Count 2; Count 1 and a delete leaves one entry with empty date and
    ''' time and a Maximum of 1.
    ''' </summary>
    Private Sub ctrlslctrCurrDateTime_ItemDeleted(ByVal IndexDeleted As Integer) Handles ctrlslctrCurrDateTime.ItemDeleted
        _DisableChange = True
        If _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods.Count > 1 Then
            _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods.RemoveAt(IndexDeleted)
        Else
            'Not sure if this is a good idea with the arrow keys as for the "slow change"
            '"FastChange" event then it is handled as a delete/select event, which is awkward
            ctrlslctrCurrDateTime.Maximum = 1
            _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(0).CalendarDate = ""
            _Metadata.Identification.TimePeriod.TimePeriodInfo.TimePeriods(0).TimeOfDay = ""
        End If
        _DisableChange = False
    End Sub
#End Region
#Region "Status"
    ''' <summary>
    ''' Copies progress and update frequency into their combo boxes; the two TextChanged handlers
    ''' below write them back.
    ''' </summary>
    Private Sub InitializeIDStatus()
        _DisableChange = True

        cmbxProgress.Text = _Metadata.Identification.Status.Progress
        cmbxUpdateFreq.Text = _Metadata.Identification.Status.UpdateFrequency

        _DisableChange = False
    End Sub

    ''' <summary>
    ''' Every edit or list selection writes straight into the status object and marks the record
    ''' changed.
    ''' </summary>
    Private Sub cmbxProgress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxProgress.TextChanged
        _Metadata.Identification.Status.Progress = cmbxProgress.Text
        SetChanged(True)
    End Sub

    Private Sub cmbxUpdateFreq_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxUpdateFreq.TextChanged
        _Metadata.Identification.Status.UpdateFrequency = cmbxUpdateFreq.Text
        SetChanged(True)
    End Sub
#End Region
#Region "Spatial Domain"
    ''' <summary>
    ''' Fills the bounding box, then sizes each selector from the current polygon, ring and point
    ''' counts so LoadPolyChange can index with the selectors' SelectedIndex values. Example: two
    ''' polygons, where the selected one has four outer points and no inner rings, give Maximum
    ''' values of 2, 4, 0 and 0.
    ''' </summary>
    Private Sub InitializeIDSpatialDomain()
        _DisableChange = True

        ' Bounding values are kept as text, so neither this load nor the handlers that write them
        ' back parse or range-check them.
        txtbxNorthBound.Text = _Metadata.Identification.SpatialDomain.BoundingCoordinates.NorthBounding
        txtbxWestBound.Text = _Metadata.Identification.SpatialDomain.BoundingCoordinates.WestBounding
        txtbxEastBound.Text = _Metadata.Identification.SpatialDomain.BoundingCoordinates.EastBounding
        txtbxSouthBound.Text = _Metadata.Identification.SpatialDomain.BoundingCoordinates.SouthBounding

        ' The polygon selector is sized before its SelectedIndex is read below to pick the
        ' polygon.
        itmslctrCurrGPoly.Maximum = _Metadata.Identification.SpatialDomain.GPolygons.Count

        ' With no polygons, every lower-level selector is emptied instead of indexing into
        ' GPolygons.
        If _Metadata.Identification.SpatialDomain.GPolygons.Count = 0 Then
            itmslctrCurrGPoint.Maximum = 0
            itmslctrCurrExclusionPoly.Maximum = 0
            itmslctrCurrExGRingPoint.Maximum = 0
        Else
            ' The polygon at the selector's current index supplies all the counts below; other
            ' polygons are not consulted.
            With _Metadata.Identification.SpatialDomain.GPolygons(itmslctrCurrGPoly.SelectedIndex)
                If .OuterPoints.Count = 0 Then
                    itmslctrCurrGPoint.Maximum = 0
                Else
                    itmslctrCurrGPoint.Maximum = .OuterPoints.Count
                End If
                If .InnerRings.Count = 0 Then
                    itmslctrCurrExclusionPoly.Maximum = 0
                    itmslctrCurrExGRingPoint.Maximum = 0
                Else
                    itmslctrCurrExclusionPoly.Maximum = .InnerRings.Count
                    ' Inner points are counted for the ring the exclusion selector points at,
                    ' which must be a valid index into InnerRings here.
                    If .InnerRings(itmslctrCurrExclusionPoly.SelectedIndex).InnerPoints.Count = 0 Then
                        itmslctrCurrExGRingPoint.Maximum = 0
                    Else
                        itmslctrCurrExGRingPoint.Maximum = .InnerRings(itmslctrCurrExclusionPoly.SelectedIndex).InnerPoints.Count
                    End If
                End If
            End With
        End If


        LoadPolyChange()

        _DisableChange = False
    End Sub

    ''' <summary>
    ''' Reloads everything below the polygon level for the selected polygon. With no polygons it
    ''' blanks and disables the outer ring and exclusion ring controls. Otherwise it enables both
    ''' group boxes, resets the outer-point and inner-ring selector bounds, and then loads the outer
    ''' ring and the exclusion rings in that order. It runs at initialization and after a polygon is
    ''' selected, added or deleted.
    ''' </summary>
    Private Sub LoadPolyChange()

        _DisableChange = True
        If _Metadata.Identification.SpatialDomain.GPolygons.Count = 0 Then
            itmslctrCurrGPoint.Maximum = 0
            txtbxGRingLatitude.Text = ""
            txtbxGRingLatitude.Enabled = False
            txtbxGRingLongitude.Text = ""
            txtbxGRingLongitude.Enabled = False
            grpbxOuterGring.Enabled = False

            itmslctrCurrExclusionPoly.Maximum = 0
            itmslctrCurrExGRingPoint.Maximum = 0
            txtbxExGringPointLat.Text = ""
            txtbxExGringPointLat.Enabled = False
            txtbxExGringPointLong.Text = ""
            txtbxExGringPointLong.Enabled = False
            grpbxExclusionGRingPoints.Enabled = False
            grpbxExclusionGRings.Enabled = False
        Else
            grpbxOuterGring.Enabled = True
            grpbxExclusionGRings.Enabled = True

            ' The same bounds as in InitializeIDSpatialDomain are recomputed here, because this
            ' routine also runs after polygons are added, removed or reselected, when the old
            ' bounds no longer match.
            With _Metadata.Identification.SpatialDomain.GPolygons(itmslctrCurrGPoly.SelectedIndex)
                If .OuterPoints.Count = 0 Then
                    itmslctrCurrGPoint.Maximum = 0
                Else
                    itmslctrCurrGPoint.Maximum = .OuterPoints.Count
                End If

                If .InnerRings.Count = 0 Then
                    itmslctrCurrExclusionPoly.Maximum = 0
                Else
                    itmslctrCurrExclusionPoly.Maximum = .InnerRings.Count
                End If
            End With

            ' Both loaders index GPolygons with the selected polygon, so they are reached only in
            ' this non-empty branch.
            LoadPolyOuterRingChange()
            LoadPolyExPolyChange()
        End If

        _DisableChange = False
    End Sub

    ''' <summary>
    ''' Shows the selected outer point's latitude and longitude, or blanks and disables both boxes
    ''' when the polygon has no outer points. It needs a polygon at itmslctrCurrGPoly.SelectedIndex.
    ''' </summary>
    Private Sub LoadPolyOuterRingChange()
        _DisableChange = True
        With _Metadata.Identification.SpatialDomain.GPolygons(itmslctrCurrGPoly.SelectedIndex)
            If .OuterPoints.Count = 0 Then
                txtbxGRingLatitude.Text = ""
                txtbxGRingLatitude.Enabled = False
                txtbxGRingLongitude.Text = ""
                txtbxGRingLongitude.Enabled = False
            Else
                txtbxGRingLatitude.Enabled = True
                txtbxGRingLatitude.Text = .OuterPoints(itmslctrCurrGPoint.SelectedIndex).Latitude
                txtbxGRingLongitude.Enabled = True
                txtbxGRingLongitude.Text = .OuterPoints(itmslctrCurrGPoint.SelectedIndex).Longitude
            End If
        End With
        _DisableChange = False
    End Sub

    ''' <summary>
    ''' Loads the exclusion level for the selected polygon. With no inner rings, the point selector
    ''' is emptied and the point controls are disabled. Otherwise the point selector is sized from
    ''' the selected ring, and that ring's point is shown through LoadPolyExPointsChange.
    ''' </summary>
    Private Sub LoadPolyExPolyChange()
        _DisableChange = True

        With _Metadata.Identification.SpatialDomain.GPolygons(itmslctrCurrGPoly.SelectedIndex)
            If .InnerRings.Count = 0 Then
                itmslctrCurrExGRingPoint.Maximum = 0
                txtbxExGringPointLat.Text = ""
                txtbxExGringPointLat.Enabled = False
                txtbxExGringPointLong.Text = ""
                txtbxExGringPointLong.Enabled = False
                grpbxExclusionGRingPoints.Enabled = False
            Else
                grpbxExclusionGRingPoints.Enabled = True
                If .InnerRings(itmslctrCurrExclusionPoly.SelectedIndex).InnerPoints.Count = 0 Then
                    itmslctrCurrExGRingPoint.Maximum = 0
                Else
                    itmslctrCurrExGRingPoint.Maximum = .InnerRings(itmslctrCurrExclusionPoly.SelectedIndex).InnerPoints.Count
                End If

                LoadPolyExPointsChange()
            End If
        End With
        _DisableChange = False
    End Sub

    ''' <summary>
    ''' Shows the selected point of the selected inner ring, or blanks and disables both boxes when
    ''' the ring has no points. It needs both a polygon and an inner ring at the selectors' indexes.
    ''' </summary>
    Private Sub LoadPolyExPointsChange()
        _DisableChange = True
        With _Metadata.Identification.SpatialDomain.GPolygons(itmslctrCurrGPoly.SelectedIndex).InnerRings(itmslctrCurrExclusionPoly.SelectedIndex)
            If .InnerPoints.Count = 0 Then
                txtbxExGringPointLat.Text = ""
                txtbxExGringPointLat.Enabled = False
                txtbxExGringPointLong.Text = ""
                txtbxExGringPointLong.Enabled = False
            Else
                txtbxExGringPointLat.Text = .InnerPoints(itmslctrCurrExGRingPoint.SelectedIndex).Latitude
                txtbxExGringPointLat.Enabled = True
                txtbxExGringPointLong.Text = .InnerPoints(itmslctrCurrExGRingPoint.SelectedIndex).Longitude
                txtbxExGringPointLong.Enabled = True
            End If
        End With
        _DisableChange = False
    End Sub


    ''' <summary>
    ''' The four bounding handlers store the raw text unchanged and mark the record changed on every
    ''' edit.
    ''' </summary>
    Private Sub txtbxNorthBound_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxNorthBound.TextChanged
        _Metadata.Identification.SpatialDomain.BoundingCoordinates.NorthBounding = txtbxNorthBound.Text
        SetChanged(True)
    End Sub

    Private Sub txtbxWestBound_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxWestBound.TextChanged
        _Metadata.Identification.SpatialDomain.BoundingCoordinates.WestBounding = txtbxWestBound.Text
        SetChanged(True)
    End Sub
    Private Sub txtbxEastBound_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEastBound.TextChanged
        _Metadata.Identification.SpatialDomain.BoundingCoordinates.EastBounding = txtbxEastBound.Text
        SetChanged(True)
    End Sub

    Private Sub txtbxSouthBound_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSouthBound.TextChanged
        _Metadata.Identification.SpatialDomain.BoundingCoordinates.SouthBounding = txtbxSouthBound.Text
        SetChanged(True)
    End Sub


    ''' <summary>
    ''' Selecting another polygon reloads all of its dependent selectors and boxes.
    ''' </summary>
    Private Sub itmslctrCurrGPoly_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrGPoly.ItemSelected
        _DisableChange = True
        LoadPolyChange()
        _DisableChange = False
    End Sub

    ''' <summary>
    ''' A new polygon receives the spatial domain and the metadata record as constructor arguments
    ''' and is appended to the end of the list. LoadPolyChange then enables the lower-level groups,
    ''' since the list is no longer empty.
    ''' </summary>
    Private Sub itmslctrCurrGPoly_ItemAdded() Handles itmslctrCurrGPoly.ItemAdded
        _Metadata.Identification.SpatialDomain.GPolygons.Add(New mwOpenMetadataManager.FGDCMetadata.IdentificationClasses.GPolygon(_Metadata.Identification.SpatialDomain, _Metadata))
        LoadPolyChange()
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' Removes the polygon at the index the selector reports. If that empties the list,
    ''' LoadPolyChange blanks and disables the lower-level controls.
    ''' </summary>
    Private Sub itmslctrCurrGPoly_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrGPoly.ItemDeleted
        _Metadata.Identification.SpatialDomain.GPolygons.RemoveAt(IndexDeleted)
        LoadPolyChange()
        SetChanged(True)
    End Sub

    Private Sub itmslctrCurrGPoint_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrGPoint.ItemSelected
        _DisableChange = True
        LoadPolyOuterRingChange()
        _DisableChange = False
    End Sub

    ''' <summary>
    ''' Appends a blank outer point to the selected polygon, reloads the point boxes and moves focus
    ''' to the latitude box for typing.
    ''' </summary>
    Private Sub itmslctrCurrGPoint_ItemAdded() Handles itmslctrCurrGPoint.ItemAdded
        _Metadata.Identification.SpatialDomain.GPolygons(itmslctrCurrGPoly.SelectedIndex).OuterPoints.Add(New mwOpenMetadataManager.FGDCMetadata.IdentificationClasses.GPolygonPoint(_Metadata.Identification.SpatialDomain.GPolygons(itmslctrCurrGPoly.SelectedIndex), _Metadata))
        LoadPolyOuterRingChange()
        txtbxGRingLatitude.Select()
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' After removal the boxes are reloaded from the selector's current index; with no points left
    ''' they are blanked and disabled.
    ''' </summary>
    Private Sub itmslctrCurrGPoint_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrGPoint.ItemDeleted
        _Metadata.Identification.SpatialDomain.GPolygons.Item(itmslctrCurrGPoly.SelectedIndex).OuterPoints.RemoveAt(IndexDeleted)
        LoadPolyOuterRingChange()
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' A SelectedIndex of -1 means no outer point is selected, so there is no entry to write to and
    ''' the text is not stored.
    ''' </summary>
    Private Sub txtbxGRingLatitude_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxGRingLatitude.TextChanged
        If itmslctrCurrGPoint.SelectedIndex = -1 Then Exit Sub
        _Metadata.Identification.SpatialDomain.GPolygons.Item(itmslctrCurrGPoly.SelectedIndex).OuterPoints.Item(itmslctrCurrGPoint.SelectedIndex).Latitude = txtbxGRingLatitude.Text
        SetChanged(True)
    End Sub
    Private Sub txtbxGRingLongitude_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxGRingLongitude.TextChanged
        If itmslctrCurrGPoint.SelectedIndex = -1 Then Exit Sub
        _Metadata.Identification.SpatialDomain.GPolygons.Item(itmslctrCurrGPoly.SelectedIndex).OuterPoints.Item(itmslctrCurrGPoint.SelectedIndex).Longitude = txtbxGRingLongitude.Text
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' Changing the exclusion ring resizes the inner-point selector and shows that ring's selected
    ''' point.
    ''' </summary>
    Private Sub itmslctrCurrExclusionPoly_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrExclusionPoly.ItemSelected
        _DisableChange = True
        LoadPolyExPolyChange()
        _DisableChange = False
    End Sub

    ''' <summary>
    ''' A new inner ring takes the selected polygon and the metadata record as constructor arguments
    ''' and is appended to that polygon's rings.
    ''' </summary>
    Private Sub itmslctrCurrExclusionPoly_ItemAdded() Handles itmslctrCurrExclusionPoly.ItemAdded
        _Metadata.Identification.SpatialDomain.GPolygons(itmslctrCurrGPoly.SelectedIndex).InnerRings.Add(New mwOpenMetadataManager.FGDCMetadata.IdentificationClasses.GPolygonInnerRing(_Metadata.Identification.SpatialDomain.GPolygons(itmslctrCurrGPoly.SelectedIndex), _Metadata))
        LoadPolyExPolyChange()
        SetChanged(True)
    End Sub

    Private Sub itmslctrCurrExclusionPoly_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrExclusionPoly.ItemDeleted
        _Metadata.Identification.SpatialDomain.GPolygons.Item(itmslctrCurrGPoly.SelectedIndex).InnerRings.RemoveAt(IndexDeleted)
        LoadPolyExPolyChange()
        SetChanged(True)
    End Sub

    Private Sub itmslctrCurrGRing_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrExGRingPoint.ItemSelected
        _DisableChange = True
        LoadPolyExPointsChange()
        _DisableChange = False
    End Sub

    ''' <summary>
    ''' Appends a blank point to the selected inner ring of the selected polygon, reloads the point
    ''' boxes and moves focus to the latitude box.
    ''' </summary>
    Private Sub itmslctrCurrGRing_ItemAdded() Handles itmslctrCurrExGRingPoint.ItemAdded
        _Metadata.Identification.SpatialDomain.GPolygons(itmslctrCurrGPoly.SelectedIndex).InnerRings(itmslctrCurrExclusionPoly.SelectedIndex).InnerPoints.Add(New mwOpenMetadataManager.FGDCMetadata.IdentificationClasses.GPolygonPoint(_Metadata.Identification.SpatialDomain.GPolygons(itmslctrCurrGPoly.SelectedIndex), _Metadata))
        LoadPolyExPointsChange()
        txtbxExGringPointLat.Select()
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' Removes the point from the selected ring and reloads the boxes for the selector's current
    ''' index.
    ''' </summary>
    Private Sub itmslctrCurrGRing_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrExGRingPoint.ItemDeleted
        _Metadata.Identification.SpatialDomain.GPolygons.Item(itmslctrCurrGPoly.SelectedIndex).InnerRings(itmslctrCurrExclusionPoly.SelectedIndex).InnerPoints.RemoveAt(IndexDeleted)
        LoadPolyExPointsChange()
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' Uses the same -1 guard as the outer ring. The text is written only when an inner point is
    ''' selected, into the polygon, ring and point picked by the three selectors.
    ''' </summary>
    Private Sub txtbxExGringPointLat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxExGringPointLat.TextChanged
        If itmslctrCurrExGRingPoint.SelectedIndex = -1 Then Exit Sub
        _Metadata.Identification.SpatialDomain.GPolygons.Item(itmslctrCurrGPoly.SelectedIndex).InnerRings.Item(itmslctrCurrExclusionPoly.SelectedIndex).InnerPoints.Item(itmslctrCurrExGRingPoint.SelectedIndex).Latitude = txtbxExGringPointLat.Text
        SetChanged(True)
    End Sub

    Private Sub txtbxExGringPointLong_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxExGringPointLong.TextChanged
        If itmslctrCurrExGRingPoint.SelectedIndex = -1 Then Exit Sub
        _Metadata.Identification.SpatialDomain.GPolygons.Item(itmslctrCurrGPoly.SelectedIndex).InnerRings.Item(itmslctrCurrExclusionPoly.SelectedIndex).InnerPoints.Item(itmslctrCurrExGRingPoint.SelectedIndex).Longitude = txtbxExGringPointLong.Text
        SetChanged(True)
    End Sub

#End Region
#Region "Keywords"
    ''' <summary>
    ''' For each of the four categories, sets the set selector's upper bound to the number of
    ''' keyword sets before loading, because each loader indexes with that selector's SelectedIndex.
    ''' The flag is held here around all four loads; the loaders do not set it themselves.
    ''' </summary>
    Private Sub InitializeIDKeywords()
        _DisableChange = True

        ' The first keyword tab is selected every time the record is loaded, whichever tab was
        ' open before.
        tbctrlKeywords.SelectedIndex = 0

        itmslctrCurrTheme.Maximum = _Metadata.Identification.Keywords.ThemeKeywords.Count
        LoadThemeKeywords()


        itmslctrCurrPlace.Maximum = _Metadata.Identification.Keywords.PlaceKeywords.Count
        LoadPlaceKeywords()

        itmslctrCurrStratum.Maximum = _Metadata.Identification.Keywords.StratumKeywords.Count
        LoadStratumKeywords()

        itmslctrCurrTemporal.Maximum = _Metadata.Identification.Keywords.TemporalKeywords.Count
        LoadTemporalKeywords()

        _DisableChange = False
    End Sub
    ''' <summary>
    ''' Performs a two-level load, since a theme keyword set has a thesaurus and a list of keywords.
    ''' With no sets, everything is blanked and disabled. Otherwise the selected set's thesaurus is
    ''' shown, the keyword selector is sized to its keyword count (e.g. 5 keywords give Maximum 5),
    ''' and the selected keyword is loaded.
    ''' </summary>
    Private Sub LoadThemeKeywords()
        If _Metadata.Identification.Keywords.ThemeKeywords.Count = 0 Then
            txtbxThesarusTheme.Text = ""
            itmslctrCurrKeywordTheme.Maximum = 0
            txtbxThesarusTheme.Enabled = False
            txtbxCurrKeywordTheme.Text = ""
            txtbxCurrKeywordTheme.Enabled = False
            grpbxKeywordsTheme.Enabled = False
            Exit Sub
        End If
            txtbxThesarusTheme.Enabled = True
        txtbxThesarusTheme.Text = _Metadata.Identification.Keywords.ThemeKeywords(itmslctrCurrTheme.SelectedIndex).Thesarus
            grpbxKeywordsTheme.Enabled = True
            itmslctrCurrKeywordTheme.Maximum = _Metadata.Identification.Keywords.ThemeKeywords(itmslctrCurrTheme.SelectedIndex).Keywords.Count
            LoadThemeKeywordsKeys()
    End Sub
    ''' <summary>
    ''' Shows the keyword at the keyword selector's index within the selected set, or blanks and
    ''' disables the box when the set has no keywords. It needs at least one set, which
    ''' LoadThemeKeywords checks before calling it.
    ''' </summary>
    Private Sub LoadThemeKeywordsKeys()
        If _Metadata.Identification.Keywords.ThemeKeywords(itmslctrCurrTheme.SelectedIndex).Keywords.Count = 0 Then
            txtbxCurrKeywordTheme.Text = ""
            txtbxCurrKeywordTheme.Enabled = False
            Exit Sub
            End If
            txtbxCurrKeywordTheme.Enabled = True
        txtbxCurrKeywordTheme.Text = _Metadata.Identification.Keywords.ThemeKeywords(itmslctrCurrTheme.SelectedIndex).Keywords(itmslctrCurrKeywordTheme.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Follows the same two-level pattern as the theme loader, using the place keyword sets and
    ''' their own selectors and boxes.
    ''' </summary>
    Private Sub LoadPlaceKeywords()
        If _Metadata.Identification.Keywords.PlaceKeywords.Count = 0 Then
            txtbxThesarusPlace.Text = ""
            itmslctrCurrKeywordPlace.Maximum = 0
            txtbxThesarusPlace.Enabled = False
            txtbxCurrKeywordPlace.Text = ""
            txtbxCurrKeywordPlace.Enabled = False
            grpbxKeywordsPlace.Enabled = False
            Exit Sub
        End If
        txtbxThesarusPlace.Enabled = True
        txtbxThesarusPlace.Text = _Metadata.Identification.Keywords.PlaceKeywords(itmslctrCurrPlace.SelectedIndex).Thesarus
        grpbxKeywordsPlace.Enabled = True
        itmslctrCurrKeywordPlace.Maximum = _Metadata.Identification.Keywords.PlaceKeywords(itmslctrCurrPlace.SelectedIndex).Keywords.Count
        LoadPlaceKeywordsKeys()
    End Sub

    ''' <summary>
    ''' Shows the selected place keyword, or blanks and disables the box for a set with no keywords;
    ''' LoadPlaceKeywords calls it only when a set exists.
    ''' </summary>
    Private Sub LoadPlaceKeywordsKeys()
        If _Metadata.Identification.Keywords.PlaceKeywords(itmslctrCurrPlace.SelectedIndex).Keywords.Count = 0 Then
            txtbxCurrKeywordPlace.Text = ""
            txtbxCurrKeywordPlace.Enabled = False
            Exit Sub
        End If
        txtbxCurrKeywordPlace.Enabled = True
            txtbxCurrKeywordPlace.Text = _Metadata.Identification.Keywords.PlaceKeywords(itmslctrCurrPlace.SelectedIndex).Keywords(itmslctrCurrKeywordPlace.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Follows the same two-level pattern for stratum keyword sets.
    ''' </summary>
    Private Sub LoadStratumKeywords()
        If _Metadata.Identification.Keywords.StratumKeywords.Count = 0 Then
            txtbxThesarusStratum.Text = ""
            itmslctrCurrKeywordStratum.Maximum = 0
            txtbxThesarusStratum.Enabled = False
            txtbxCurrKeywordStratum.Text = ""
            txtbxCurrKeywordStratum.Enabled = False
            grpbxKeywordsStratum.Enabled = False
            Exit Sub
        End If
        txtbxThesarusStratum.Enabled = True
        txtbxThesarusStratum.Text = _Metadata.Identification.Keywords.StratumKeywords(itmslctrCurrStratum.SelectedIndex).Thesarus
        grpbxKeywordsStratum.Enabled = True
        itmslctrCurrKeywordStratum.Maximum = _Metadata.Identification.Keywords.StratumKeywords(itmslctrCurrStratum.SelectedIndex).Keywords.Count
        LoadStratumKeywordsKeys()
    End Sub

    ''' <summary>
    ''' Shows the selected stratum keyword, or blanks and disables the box when the selected set has
    ''' no keywords.
    ''' </summary>
    Private Sub LoadStratumKeywordsKeys()
        If _Metadata.Identification.Keywords.StratumKeywords(itmslctrCurrStratum.SelectedIndex).Keywords.Count = 0 Then
            txtbxCurrKeywordStratum.Text = ""
            txtbxCurrKeywordStratum.Enabled = False
            Exit Sub
        End If
        txtbxCurrKeywordStratum.Enabled = True
        txtbxCurrKeywordStratum.Text = _Metadata.Identification.Keywords.StratumKeywords(itmslctrCurrStratum.SelectedIndex).Keywords(itmslctrCurrKeywordStratum.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Follows the same two-level pattern for temporal keyword sets; the keyword itself is loaded
    ''' by LoadTemporalKeywordsKeys.
    ''' </summary>
    Private Sub LoadTemporalKeywords()
        If _Metadata.Identification.Keywords.TemporalKeywords.Count = 0 Then
            txtbxThesarusTemporal.Text = ""
            itmslctrCurrKeywordTemporal.Maximum = 0
            txtbxThesarusTemporal.Enabled = False
            txtbxCurrKeywordTemporal.Text = ""
            txtbxCurrKeywordTemporal.Enabled = False
            grpbxKeywordsTemporal.Enabled = False
            Exit Sub
        End If
        txtbxThesarusTemporal.Enabled = True
        txtbxThesarusTemporal.Text = _Metadata.Identification.Keywords.TemporalKeywords(itmslctrCurrTemporal.SelectedIndex).Thesarus
        grpbxKeywordsTemporal.Enabled = True
        itmslctrCurrKeywordTemporal.Maximum = _Metadata.Identification.Keywords.TemporalKeywords(itmslctrCurrTemporal.SelectedIndex).Keywords.Count
        LoadTemporalKeywordsKeys()
    End Sub
#End Region
#End Region

End Class
