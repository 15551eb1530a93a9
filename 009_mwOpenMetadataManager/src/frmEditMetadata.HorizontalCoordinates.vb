' Keeps the horizontal coordinate part of the spatial reference metadata and the editor's controls
' in step, in both directions. The event handlers write each edited value straight into
' _Metadata.SpatialReference.HorizontalCoordSystem and call SetChanged(True). The loaders go the
' other way, filling the planar controls from the planar system at
' itmslctrCurrPlanar.SelectedIndex, so that index must always line up with a position in the
' PlanarSystem list. The text of EncodingMethod and the EncodingType enum are kept as matching
' pairs: coordinate pair and row and column go with CoordinateRepresentation, and distance and
' bearing goes with DistanceAndBearingRepresentation.
Imports mwOpenMetadataManager.FGDCMetadata
Imports mwOpenMetadataManager.FGDCMetadata.SpatialReferenceClasses
Imports mwOpenMetadataManagerControls

Partial Public Class frmEditMetadata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the planar editing area from the selected planar system, or blanks and disables it
    ''' when the selector is empty. It sets the representation radio buttons and loads the fields of
    ''' both representations, showing only one of the two groups. It then builds the encoding label
    ''' from the system type and its variant. It is called on selection, after add and delete, and
    ''' after an accepted details dialog.
    ''' </summary>
    Private Sub LoadSRHorizCurrPlanar()
        'sets possible disabled fields here
        If itmslctrCurrPlanar.Maximum = 0 Then 'no planar systems
            txtxDistBearDistanceResolution.Text = ""
            txtxDistBearDistanceResolution.Enabled = False
            txtxDistBearBearingResolution.Text = ""
            txtxDistBearBearingResolution.Enabled = False
            cmbxDistBearBearingUnits.Text = ""
            cmbxDistBearBearingUnits.Enabled = False
            cmbxDistBearBearingDirection.Text = ""
            cmbxDistBearBearingDirection.Enabled = False
            cmbxDistBearBearingMeridian.Text = ""
            cmbxDistBearBearingMeridian.Enabled = False
            txtbxCoordRepAbscissaResolution.Text = ""
            txtbxCoordRepAbscissaResolution.Enabled = False
            txtbxCoordRepOrdinateResolution.Text = ""
            txtbxCoordRepOrdinateResolution.Enabled = False
            cmbxPlanarDistanceUnits.Text = ""
            cmbxPlanarDistanceUnits.Enabled = False
            ' This gives the same label text as the final Else branch below, but only here are the
            ' two group boxes disabled as well.
            lblHorizontalEncodingType.Text = "(No Encoding)"
            grpbxHorizontalEncoding.Enabled = False
            grpbxRepresentationMethod.Enabled = False
            Exit Sub
        End If
        ' From here on the code relies on SelectedIndex being a valid position in PlanarSystem
        ' whenever Maximum is nonzero.
        With _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex)
            'Horizontal planar representation and encoding
            If .PlanarCoordinateInfo.EncodingType = PlanarInfoEncodingType.CoordinateRepresentation Then
                ' Any EncodingMethod text other than the two exact literals is shown as coordinate
                ' pair. The model is not corrected here, unlike the repair done in
                ' LoadSRHorizPlanarCoordInfo.
                If .PlanarCoordinateInfo.EncodingMethod = "coordinate pair" Then
                    rdobtnCoordRepCoordPair.Checked = True
                ElseIf .PlanarCoordinateInfo.EncodingMethod = "row and column" Then
                    rdobtnCoordRepRowCol.Checked = True
                Else
                    rdobtnCoordRepCoordPair.Checked = True
                End If
            ' When EncodingType matches neither value, no radio button is touched, so the one
            ' checked for the previous system stays checked and decides which group is visible.
            ElseIf .PlanarCoordinateInfo.EncodingType = PlanarInfoEncodingType.DistanceAndBearingRepresentation Then
                rdobtnCoordRepDistBear.Checked = True
            End If
            grpbxRepresentationMethod.Enabled = True
            ' Exactly one group is visible. Coordinate pair and row and column share the
            ' coordinate group; only distance and bearing shows the other one.
            grpbxPlanarRepDistBearing.Visible = rdobtnCoordRepDistBear.Checked
            grpbxPlanarRepCoordinate.Visible = Not rdobtnCoordRepDistBear.Checked

            ' Both representations' fields are filled here even though one group is hidden.
            ' Setting a text box's Text raises its TextChanged handler further down, which writes
            ' the same value back into the model and calls SetChanged.
            txtxDistBearDistanceResolution.Enabled = True
            txtxDistBearDistanceResolution.Text = .PlanarCoordinateInfo.DistanceBearingRepresentation.DistanceResolution
            txtxDistBearBearingResolution.Enabled = True
            txtxDistBearBearingResolution.Text = .PlanarCoordinateInfo.DistanceBearingRepresentation.BearingResolution
            cmbxDistBearBearingUnits.Enabled = True
            cmbxDistBearBearingUnits.Text = .PlanarCoordinateInfo.DistanceBearingRepresentation.BearingUnits
            cmbxDistBearBearingDirection.Enabled = True
            cmbxDistBearBearingDirection.Text = .PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceDirection
            cmbxDistBearBearingMeridian.Enabled = True
            cmbxDistBearBearingMeridian.Text = .PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceMeridian

            txtbxCoordRepAbscissaResolution.Enabled = True
            txtbxCoordRepAbscissaResolution.Text = .PlanarCoordinateInfo.CoordinateRepresentation.AbscissaResolution
            txtbxCoordRepOrdinateResolution.Enabled = True
            txtbxCoordRepOrdinateResolution.Text = .PlanarCoordinateInfo.CoordinateRepresentation.OrdinateResolution

            ' Distance units sit outside both groups and apply to whichever representation is
            ' active.
            cmbxPlanarDistanceUnits.Enabled = True  'for both two sets
            cmbxPlanarDistanceUnits.Text = .PlanarCoordinateInfo.DistanceUnits
            grpbxHorizontalEncoding.Enabled = True
            ' The label is the system name in parentheses, plus a variant suffix when the variant
            ' is recognised. For example, State Plane Coordinate System with ObliqueMercator and
            ' line type Point gives "(State Plane Coordinate System - Oblique Mercator (Point))".
            If .SystemType = mwOpenMetadataManager.FGDCMetadata.SpatialReferenceClasses.PlanarSystemType.GridCoordinateSystem Then
                Select Case .GridCoordSystem.SystemName
                    Case "Universal Polar Stereographic" 'upsType = ScaleFactorAtProjectionOrigin, StandardParallel (Note typo on p129 with Scale Factor at Projection Origin)
                        ' A UPS system whose variant is neither value falls back to the bare name,
                        ' as every unrecognised variant below does.
                        If .GridCoordSystem.GridCoordUPSType = GridCoordSystemUPSType.ScaleFactorAtProjectionOrigin Then
                            lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & " - Scale Factor at Projection)"
                        ElseIf .GridCoordSystem.GridCoordUPSType = GridCoordSystemUPSType.StandardParallel Then
                            lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & " - Standard Parallel)"
                        Else
                            lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & ")"
                        End If
                    Case "State Plane Coordinate System"  'stateplaneSystemType = LambertConformalConic, ObliqueMercator, PolyConic, TransverseMercator
                        If .GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.LambertConformalConic Then
                            lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & " - Lambert Conformal Conic" & ")"
                        ElseIf .GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.ObliqueMercator Then
                            ' Oblique Mercator in the state plane case has a second level of
                            ' choice, the line type, and it nests one more If to build the suffix.
                            If .GridCoordSystem.GridSystemObliqueMercatorLineType = GridCoordSystemObliqueMercatorLineType.Azimuth Then 'GridSystemObliqueMercatorLineType = Azimuth/ Point
                                lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & " - Oblique Mercator (Azimuth)" & ")"
                            ElseIf .GridCoordSystem.GridSystemObliqueMercatorLineType = GridCoordSystemObliqueMercatorLineType.Point Then
                                lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & " - Oblique Mercator (Point)" & ")"
                            Else
                                lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & ")"
                            End If
                        ElseIf .GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.PolyConic Then 'Polyconic
                            lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & " - Polyconic" & ")"
                        ElseIf .GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.TransverseMercator Then
                            lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & " - Transverse Mercator" & ")"
                        Else
                            lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & ")"
                        End If
                    Case "ARC Coordinate System"  'arccoordType = AzimuthalEquidistant, Equirectangular
                        If .GridCoordSystem.GridCoordARCCoordType = GridCoordSystemARCCoordType.AzimuthalEquidistant Then
                            lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & " - Azimuthal Equidistant" & ")"
                        ElseIf .GridCoordSystem.GridCoordARCCoordType = GridCoordSystemARCCoordType.Equirectangular Then
                            lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & " - Equirectangular" & ")"
                        Else
                            lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & ")"
                        End If

                    ' Any grid system name that is not one of the three literals above gets only
                    ' its name, with no variant suffix.
                    Case Else
                        lblHorizontalEncodingType.Text = "(" & .GridCoordSystem.SystemName & ")"
                End Select
            ElseIf .SystemType = mwOpenMetadataManager.FGDCMetadata.SpatialReferenceClasses.PlanarSystemType.MapProjection Then
                ' This uses the same pattern for map projections. For example, Mercator with
                ' StandardParallel gives "(Mercator - Standard Parallel)", and a projection not
                ' listed here gives just "(name)".
                Select Case .MapProjection.SystemName
                    Case "Mercator"  'Mercator p132
                        If .MapProjection.MapProjectionMercatorType = MapProjectionSystemMercatorType.ScaleFactorAtEquator Then
                            lblHorizontalEncodingType.Text = "(" & .MapProjection.SystemName & " - Scale Factor at Equator" & ")"
                        ElseIf .MapProjection.MapProjectionMercatorType = MapProjectionSystemMercatorType.StandardParallel Then
                            lblHorizontalEncodingType.Text = "(" & .MapProjection.SystemName & " - Standard Parallel" & ")"
                        Else
                            lblHorizontalEncodingType.Text = "(" & .MapProjection.SystemName & ")"
                        End If
                    Case "Oblique Mercator" 'systemProjectionObliqueMercatorType=LineAzimuth,LinePoint p133
                        If .MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Azimuth Then
                            lblHorizontalEncodingType.Text = "(" & .MapProjection.SystemName & " - Line Azimuth" & ")"
                        ElseIf .MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Point Then
                            lblHorizontalEncodingType.Text = "(" & .MapProjection.SystemName & " - Line Point" & ")"
                        Else
                            lblHorizontalEncodingType.Text = "(" & .MapProjection.SystemName & ")"
                        End If
                    Case "Polar Stereographic" 'systemmapprojectionpolarstereotype PSTSFPO, PSTSP p132
                        If .MapProjection.MapProjectionPolarStereoType = MapProjectionSystemPolarStereoType.ScaleFactorAtProjectionOrigin Then
                            lblHorizontalEncodingType.Text = "(" & .MapProjection.SystemName & " - Scale Factor at Projection Origin" & ")"
                        ElseIf .MapProjection.MapProjectionPolarStereoType = MapProjectionSystemPolarStereoType.StandardParallel Then
                            lblHorizontalEncodingType.Text = "(" & .MapProjection.SystemName & " - Standard Parallel" & ")"
                        Else
                            lblHorizontalEncodingType.Text = "(" & .MapProjection.SystemName & ")"
                        End If
                    Case Else
                        lblHorizontalEncodingType.Text = "(" & .MapProjection.SystemName & ")"
                End Select
            ' A local planar system has no name or variant to show, so its label text is fixed.
            ElseIf .SystemType = mwOpenMetadataManager.FGDCMetadata.SpatialReferenceClasses.PlanarSystemType.LocalPlanarSystem Then
                lblHorizontalEncodingType.Text = "(Local Planar System)"
            Else
                ' An unrecognised system type shows "(No Encoding)" while both group boxes stay
                ' enabled, unlike the empty-list case at the top.
                lblHorizontalEncodingType.Text = "(No Encoding)"
            End If
        End With
    End Sub

    ''' <summary>
    ''' Reloads only the representation part of the selected system after the method changes. It
    ''' maps the EncodingMethod text to a radio button, loads that group and blanks the other. Text
    ''' that matches none of the three literals is first corrected in the model from EncodingType,
    ''' then the method calls itself again. That recursion is one level deep, because the text it
    ''' writes always matches a branch on the second pass.
    ''' </summary>
    Private Sub LoadSRHorizPlanarCoordInfo()
        'resets items based on user selection
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        ' These comparisons must use exactly the literals that the radio click handlers below
        ' write, or every reload would take the repair path.
        If _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingMethod = "coordinate pair" Then '= distance and bearing, coordinate pair, row and col
            rdobtnCoordRepCoordPair.Checked = True
            LoadSRHorizPlanarCoordInfoCoord()
        ElseIf _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingMethod = "distance and bearing" Then
            rdobtnCoordRepDistBear.Checked = True
            LoadSRHorizPlanarCoordInfoDistBear()
        ElseIf _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingMethod = "row and column" Then
            rdobtnCoordRepRowCol.Checked = True
            LoadSRHorizPlanarCoordInfoCoord()
        Else
            ' Repair path: CoordinateRepresentation becomes coordinate pair. A row and column
            ' setting whose text was lost is therefore shown as coordinate pair.
            If _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingType = PlanarInfoEncodingType.CoordinateRepresentation Then
                _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingMethod = "coordinate pair"
                LoadSRHorizPlanarCoordInfo()
                Exit Sub
            ElseIf _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingType = PlanarInfoEncodingType.DistanceAndBearingRepresentation Then
                _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingMethod = "distance and bearing"
                LoadSRHorizPlanarCoordInfo()
                Exit Sub
            Else
                ' When EncodingType is neither value, both fields are reset to the coordinate pair
                ' defaults. The repairs change the model without calling SetChanged.
                _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingMethod = "coordinate pair"
                _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingType = PlanarInfoEncodingType.CoordinateRepresentation
                LoadSRHorizPlanarCoordInfo()
                Exit Sub
            End If
        End If
        ' This is reached only through one of the three matching branches; each repair branch
        ' exits after its recursive call has already done this work.
        cmbxPlanarDistanceUnits.Text = _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.DistanceUnits 'for both two sets
        ' Same rule as in LoadSRHorizCurrPlanar: only distance and bearing shows its own group.
        grpbxPlanarRepDistBearing.Visible = rdobtnCoordRepDistBear.Checked
        grpbxPlanarRepCoordinate.Visible = Not rdobtnCoordRepDistBear.Checked
    End Sub

    ''' <summary>
    ''' Blanks the distance and bearing controls and loads the abscissa and ordinate resolutions.
    ''' When blanking changes a text box's Text, its TextChanged handler stores the empty text into
    ''' the model's DistanceBearingRepresentation. Switching to a coordinate method therefore clears
    ''' the stored distance and bearing resolutions.
    ''' </summary>
    Private Sub LoadSRHorizPlanarCoordInfoCoord()
        'resets items based on user selection
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        txtxDistBearDistanceResolution.Text = ""
        txtxDistBearBearingResolution.Text = ""
        cmbxDistBearBearingUnits.Text = ""
        cmbxDistBearBearingDirection.Text = ""
        cmbxDistBearBearingMeridian.Text = ""
        txtbxCoordRepAbscissaResolution.Text = _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.CoordinateRepresentation.AbscissaResolution
        txtbxCoordRepOrdinateResolution.Text = _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.CoordinateRepresentation.OrdinateResolution
    End Sub

    ''' <summary>
    ''' Mirror of LoadSRHorizPlanarCoordInfoCoord. Blanking the abscissa and ordinate text boxes
    ''' writes empty text into the model's CoordinateRepresentation through their TextChanged
    ''' handlers.
    ''' </summary>
    Private Sub LoadSRHorizPlanarCoordInfoDistBear()
        'resets items based on user selections.
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        txtbxCoordRepAbscissaResolution.Text = ""
        txtbxCoordRepOrdinateResolution.Text = ""

        txtxDistBearDistanceResolution.Text = _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.DistanceBearingRepresentation.DistanceResolution
        txtxDistBearBearingResolution.Text = _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.DistanceBearingRepresentation.BearingResolution
        cmbxDistBearBearingUnits.Text = _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.DistanceBearingRepresentation.BearingUnits
        cmbxDistBearBearingDirection.Text = _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceDirection
        cmbxDistBearBearingMeridian.Text = _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceMeridian
    End Sub

    'Horizontal: hides the planar information if type changes
    Private Sub rdobtnHorizontalCoordGeographic_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnHorizontalCoordGeographic.MouseClick
        ' MouseClick is handled rather than CheckedChanged, so setting Checked from code during
        ' loading does not land here. The model is only touched when the type actually changes,
        ' and any planar systems are discarded.
        If _Metadata.SpatialReference.HorizontalCoordSystem.SystemType <> FGDCMetadata.SpatialReferenceClasses.HorizontalSystemType.Geographic Then
            _Metadata.SpatialReference.HorizontalCoordSystem.SystemType = FGDCMetadata.SpatialReferenceClasses.HorizontalSystemType.Geographic
            _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem.Clear()
            LoadSRHorizontal()
            SetChanged(True)
        End If
    End Sub

    Private Sub rdobtnHorizontalCoordPlanar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnHorizontalCoordPlanar.MouseClick
        ' Switching to Planar also clears the list, so a planar section always starts empty after
        ' a type change. Clicking Planar while it is already the type keeps the existing entries.
        If _Metadata.SpatialReference.HorizontalCoordSystem.SystemType <> FGDCMetadata.SpatialReferenceClasses.HorizontalSystemType.Planar Then
            _Metadata.SpatialReference.HorizontalCoordSystem.SystemType = FGDCMetadata.SpatialReferenceClasses.HorizontalSystemType.Planar
            _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem.Clear()
            LoadSRHorizontal()
            SetChanged(True)
        End If
    End Sub

    Private Sub rdobtnHorizontalCoordLocal_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnHorizontalCoordLocal.MouseClick
        ' The Local type discards planar entries in the same way. The LocalSystem fields
        ' themselves are left as they are.
        If _Metadata.SpatialReference.HorizontalCoordSystem.SystemType <> FGDCMetadata.SpatialReferenceClasses.HorizontalSystemType.Local Then
            _Metadata.SpatialReference.HorizontalCoordSystem.SystemType = FGDCMetadata.SpatialReferenceClasses.HorizontalSystemType.Local
            _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem.Clear()
            LoadSRHorizontal()
            SetChanged(True)
        End If
    End Sub

    'Horizontal: Geographic
    Private Sub txtbxHorizontalCoordGeographicLongRes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxHorizontalCoordGeographicLongRes.TextChanged
        ' The geographic fields need no selection check because there is a single
        ' GeographicSystem. Each keystroke writes the whole text and marks the form changed.
        _Metadata.SpatialReference.HorizontalCoordSystem.GeographicSystem.LongitudeResolution = txtbxHorizontalCoordGeographicLongRes.Text
        SetChanged(True)
    End Sub

    Private Sub txtbxHorizontalCoordGeographicLatRes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxHorizontalCoordGeographicLatRes.TextChanged
        _Metadata.SpatialReference.HorizontalCoordSystem.GeographicSystem.LatitudeResolution = txtbxHorizontalCoordGeographicLatRes.Text
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' The stored units come from the combo's Text at the moment the selection changes.
    ''' </summary>
    Private Sub cmbxHorizontalCoordGeographicUnits_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxHorizontalCoordGeographicUnits.SelectedIndexChanged
        _Metadata.SpatialReference.HorizontalCoordSystem.GeographicSystem.CoordinateUnits = cmbxHorizontalCoordGeographicUnits.Text
        SetChanged(True)
    End Sub

    'Horizontal: Local
    Private Sub txtbxLocalDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxLocalDescription.TextChanged
        ' Local description and georeference text are written on every change, with no check for
        ' the current system type.
        _Metadata.SpatialReference.HorizontalCoordSystem.LocalSystem.Description = txtbxLocalDescription.Text
        SetChanged(True)
    End Sub

    Private Sub txtbxLocalGeoreferenceInformation_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxLocalGeoreferenceInformation.TextChanged
        _Metadata.SpatialReference.HorizontalCoordSystem.LocalSystem.GeoreferenceInfo = txtbxLocalGeoreferenceInformation.Text
        SetChanged(True)
    End Sub

    'Horizontal: Planar otherall box
    Private Sub itmslctrCurrPlanar_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrCurrPlanar.ItemSelected
        ' _DisableChange is raised only for the length of the reload and lowered right after. The
        ' TextChanged handlers in this file do not read it.
        _DisableChange = True
        LoadSRHorizCurrPlanar()
        _DisableChange = False
    End Sub

    Private Sub itmslctrCurrPlanar_ItemAdded() Handles itmslctrCurrPlanar.ItemAdded
        ' The new system is built with both its parent horizontal system and the root metadata,
        ' and appended at the end of the list. The loader then reads whatever index the selector
        ' now reports.
        Dim _PlanarSystem As New PlanarSystem(_Metadata.SpatialReference.HorizontalCoordSystem, _Metadata)
        _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem.Add(_PlanarSystem)
        LoadSRHorizCurrPlanar()
        SetChanged(True)
    End Sub

    Private Sub itmslctrCurrPlanar_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrCurrPlanar.ItemDeleted
        ' Removing at the selector's own index keeps the list positions aligned with the selector.
        ' If the selector then reports Maximum 0, the loader shows the empty, disabled state.
        _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem.RemoveAt(IndexDeleted)
        LoadSRHorizCurrPlanar()
        SetChanged(True)
    End Sub
    'Horizontal: Planar representation method and encoding
    Private Sub rdobtnCoordRepCoordPair_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnCoordRepCoordPair.MouseClick
        ' Clicking the option already stored does nothing, so loading and SetChanged run only on a
        ' real change. The method text and EncodingType are written together to keep them paired
        ' before the group is reloaded.
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        If _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingMethod <> "coordinate pair" Then
            _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingMethod = "coordinate pair"
            _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingType = PlanarInfoEncodingType.CoordinateRepresentation
            LoadSRHorizPlanarCoordInfo()
            SetChanged(True)
        End If
    End Sub

    Private Sub rdobtnCoordRepDistBear_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnCoordRepDistBear.MouseClick
        ' Distance and bearing is the only method that uses DistanceAndBearingRepresentation.
        ' Reloading then blanks the coordinate fields in both the form and the model.
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        If _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingMethod <> "distance and bearing" Then
            _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingMethod = "distance and bearing"
            _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingType = PlanarInfoEncodingType.DistanceAndBearingRepresentation
            LoadSRHorizPlanarCoordInfo()
            SetChanged(True)
        End If
    End Sub

    Private Sub rdobtnCoordRepRowCol_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnCoordRepRowCol.MouseClick
        ' Row and column shares CoordinateRepresentation with coordinate pair and differs only in
        ' the method text, so both show the same coordinate group.
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        If _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingMethod <> "row and column" Then
            _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingMethod = "row and column"
            _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.EncodingType = PlanarInfoEncodingType.CoordinateRepresentation
            LoadSRHorizPlanarCoordInfo()
            SetChanged(True)
        End If
    End Sub

    'Horizontal: Planar coordinate representation
    Private Sub txtbxCoordRepAbscissaResolution_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxCoordRepAbscissaResolution.TextChanged
        ' These handlers also run when the loaders set Text, not only when the user types, so
        ' every load writes back and marks the form changed.
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.CoordinateRepresentation.AbscissaResolution = txtbxCoordRepAbscissaResolution.Text
        SetChanged(True)
    End Sub

    Private Sub txtbxCoordRepOrdinateResolution_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxCoordRepOrdinateResolution.TextChanged
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.CoordinateRepresentation.OrdinateResolution = txtbxCoordRepOrdinateResolution.Text
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' The distance and bearing text boxes follow the same rule, including the empty text written
    ''' when the coordinate loader blanks them.
    ''' </summary>
    Private Sub txtxDistBearDistanceResolution_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtxDistBearDistanceResolution.TextChanged
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.DistanceBearingRepresentation.DistanceResolution = txtxDistBearDistanceResolution.Text
        SetChanged(True)
    End Sub

    Private Sub txtxDistBearBearingResolution_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtxDistBearBearingResolution.TextChanged
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.DistanceBearingRepresentation.BearingResolution = txtxDistBearBearingResolution.Text
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' The bearing combos store their Text when the selected item changes, into the selected
    ''' system's DistanceBearingRepresentation.
    ''' </summary>
    Private Sub cmbxDistBearBearingUnits_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxDistBearBearingUnits.SelectedIndexChanged
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.DistanceBearingRepresentation.BearingUnits = cmbxDistBearBearingUnits.Text
        SetChanged(True)
    End Sub

    Private Sub cmbxDistBearBearingDirection_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxDistBearBearingDirection.SelectedIndexChanged
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceDirection = cmbxDistBearBearingDirection.Text
        SetChanged(True)
    End Sub

    Private Sub cmbxDistBearBearingMeridian_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxDistBearBearingMeridian.SelectedIndexChanged
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceMeridian = cmbxDistBearBearingMeridian.Text
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' Distance units are stored on TextChanged, unlike the other combos, so typed text is kept as
    ''' well as picked items.
    ''' </summary>
    Private Sub cmbxPlanarDistanceUnits_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbxPlanarDistanceUnits.TextChanged
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex).PlanarCoordinateInfo.DistanceUnits = cmbxPlanarDistanceUnits.Text
        SetChanged(True)
    End Sub

    ''' <summary>
    ''' Opens the details dialog on the selected planar system, giving it the root metadata and the
    ''' parent horizontal system. The form is reloaded from the model and marked changed only after
    ''' an OK close that reports HasChanged. A cancel, or an OK with nothing changed, leaves the
    ''' label and fields as they are.
    ''' </summary>
    Private Sub btnEncodingDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHorizontalEncodingDetails.Click
        If itmslctrCurrPlanar.SelectedIndex = -1 Then Exit Sub
        Dim frmEncodingDetails As New frmPlanarEncoding
        frmEncodingDetails.Base = _Metadata
        frmEncodingDetails.EncodingParent = _Metadata.SpatialReference.HorizontalCoordSystem
        frmEncodingDetails.Encoding = _Metadata.SpatialReference.HorizontalCoordSystem.PlanarSystem(itmslctrCurrPlanar.SelectedIndex)
        If frmEncodingDetails.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If frmEncodingDetails.HasChanged Then
                LoadSRHorizCurrPlanar()
                SetChanged(True)
            End If
        End If
    End Sub

End Class
