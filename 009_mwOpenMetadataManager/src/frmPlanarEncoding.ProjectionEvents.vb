' Copies each projection parameter the user types into the ordered SystemDefinitionValues list on
' _Encoding.MapProjection, and lets radio buttons switch between variants of the Mercator, Oblique
' Mercator and Polar Stereographic projections. Each text box handler writes one fixed slot, and
' only when the current MapProjectionType matches the box's projection and the list already holds
' exactly the number of entries that projection uses. A variant switch stores the new variant,
' clears the list and calls that projection's Load routine, so the count guards depend on what the
' Load routine puts back. Every write sets _HasChanged to True, and nothing in these handlers sets
' it back.
Imports mwOpenMetadataManager.FGDCMetadata.SpatialReferenceClasses

Partial Public Class frmPlanarEncoding
    Inherits System.Windows.Forms.Form

    '---Event handlers for text boxes---
    Private Sub txtbxVerticalNearPerspectiveLatPC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxVerticalNearPerspectiveLatPC.TextChanged
        ' Writes only for the General Vertical Near-sided Perspective projection with a five-entry
        ' list. Because VB's And does not short-circuit, SystemDefinitionValues.Count is read even
        ' when the type test fails, so the list must exist whenever this handler fires.
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.GeneralVerticalNearsidedPerspective And _Encoding.MapProjection.SystemDefinitionValues.Count = 5 Then
            ' The raw text is stored as it stands, with no parsing or range check, so any string
            ' the user types ends up in slot 2.
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxVerticalNearPerspectiveLatPC.Text
            ' The flag is raised only after a write, so typing while another projection is active
            ' leaves it untouched.
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Same guard as the latitude handler; the false easting goes to slot 3 of the five.
    ''' </summary>
    Private Sub txtbxVerticalNearPerspectiveFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxVerticalNearPerspectiveFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.GeneralVerticalNearsidedPerspective And _Encoding.MapProjection.SystemDefinitionValues.Count = 5 Then
            _Encoding.MapProjection.SystemDefinitionValues(3) = txtbxVerticalNearPerspectiveFalseEasting.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' The false northing takes slot 4, the last of the five slots this projection uses.
    ''' </summary>
    Private Sub txtbxVerticalNearPerspectiveFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxVerticalNearPerspectiveFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.GeneralVerticalNearsidedPerspective And _Encoding.MapProjection.SystemDefinitionValues.Count = 5 Then
            _Encoding.MapProjection.SystemDefinitionValues(4) = txtbxVerticalNearPerspectiveFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' The Gnomonic list has four slots in the order longitude, latitude, false easting, false
    ''' northing. For example, with a four-entry Gnomonic list, typing "-100" here sets slot 0 to
    ''' "-100"; if the list held three entries, nothing would be written and _HasChanged would stay
    ''' as it was.
    ''' </summary>
    Private Sub txtbxGnomonicLongPC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxGnomonicLongPC.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Gnomonic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxGnomonicLongPC.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Latitude of the Gnomonic projection center goes to slot 1 of four.
    ''' </summary>
    Private Sub txtbxGnomonicLatPC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxGnomonicLatPC.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Gnomonic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxGnomonicLatPC.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False easting goes to slot 2 of the four Gnomonic slots.
    ''' </summary>
    Private Sub txtbxGnomonicFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxGnomonicFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Gnomonic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxGnomonicFalseEasting.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False northing fills slot 3, the last Gnomonic slot.
    ''' </summary>
    Private Sub txtbxGnomonicFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxGnomonicFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Gnomonic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(3) = txtbxGnomonicFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Lambert Azimuthal Equal Area uses the same four-slot layout as Gnomonic; only the projection
    ''' type in the guard differs, so a list left over from the other projection is never written
    ''' through these boxes.
    ''' </summary>
    Private Sub txtbxLambertAziLongPC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLambertAziLongPC.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.LambertAzimuthalEqualArea And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxLambertAziLongPC.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Latitude goes to slot 1 of the four Lambert azimuthal slots.
    ''' </summary>
    Private Sub txtbxLambertAziLatPC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLambertAziLatPC.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.LambertAzimuthalEqualArea And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxLambertAziLatPC.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False easting goes to slot 2 of four.
    ''' </summary>
    Private Sub txtbxLambertAziFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLambertAziFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.LambertAzimuthalEqualArea And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxLambertAziFalseEasting.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False northing goes to slot 3, the last Lambert azimuthal slot.
    ''' </summary>
    Private Sub txtbxLambertAziFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLambertAziFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.LambertAzimuthalEqualArea And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(3) = txtbxLambertAziFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Lambert Conformal Conic keeps six slots: two standard parallels, central meridian longitude,
    ''' origin latitude, false easting, false northing. Typing "33" here with a six-entry list sets
    ''' slot 0 to "33".
    ''' </summary>
    Private Sub txtbxLambertConStandardParallel1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLambertConStandardParallel1.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.LambertConformalConic And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxLambertConStandardParallel1.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' The second standard parallel takes slot 1, directly after the first.
    ''' </summary>
    Private Sub txtbxLambertConStandardParallel2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLambertConStandardParallel2.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.LambertConformalConic And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxLambertConStandardParallel2.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Central meridian longitude goes to slot 2 of six.
    ''' </summary>
    Private Sub txtbxLambertConLongCM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLambertConLongCM.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.LambertConformalConic And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxLambertConLongCM.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Latitude of the projection origin goes to slot 3 of six.
    ''' </summary>
    Private Sub txtbxLambertConLatPO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLambertConLatPO.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.LambertConformalConic And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then
            _Encoding.MapProjection.SystemDefinitionValues(3) = txtbxLambertConLatPO.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False easting goes to slot 4 of six.
    ''' </summary>
    Private Sub txtbxLambertConFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLambertConFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.LambertConformalConic And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then
            _Encoding.MapProjection.SystemDefinitionValues(4) = txtbxLambertConFalseEasting.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False northing fills slot 5, the last of the six.
    ''' </summary>
    Private Sub txtbxLambertConFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLambertConFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.LambertConformalConic And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then
            _Encoding.MapProjection.SystemDefinitionValues(5) = txtbxLambertConFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' MouseClick is handled rather than CheckedChanged, and the inner comparison makes clicking
    ''' the already chosen variant a no-op, so existing values are only discarded when the variant
    ''' actually changes.
    ''' </summary>
    Private Sub rdobtnMercStandardParallel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnMercStandardParallel.MouseClick
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Mercator Then
            ' Skips the reset when the standard-parallel variant is already stored, keeping the
            ' values the user entered.
            If _Encoding.MapProjection.MapProjectionMercatorType <> MapProjectionSystemMercatorType.StandardParallel Then
                ' The variant is stored before the list is rebuilt, so anything LoadMercator reads
                ' from the projection already reflects the new choice.
                _Encoding.MapProjection.MapProjectionMercatorType = MapProjectionSystemMercatorType.StandardParallel
                ' Emptying the list discards the values of the previous variant; until
                ' LoadMercator puts four entries back, the Mercator text box handlers write
                ' nothing because their Count = 4 guard fails.
                _Encoding.MapProjection.SystemDefinitionValues.Clear()
                LoadMercator()
                ' Set after the reload, and only on a real variant switch.
                _HasChanged = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the standard-parallel handler for the scale-factor-at-equator variant: store the
    ''' variant, clear, reload, flag.
    ''' </summary>
    Private Sub rdobtnMercScaleFactorAtEquator_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnMercScaleFactorAtEquator.MouseClick
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Mercator Then
            If _Encoding.MapProjection.MapProjectionMercatorType <> MapProjectionSystemMercatorType.ScaleFactorAtEquator Then
                _Encoding.MapProjection.MapProjectionMercatorType = MapProjectionSystemMercatorType.ScaleFactorAtEquator
                _Encoding.MapProjection.SystemDefinitionValues.Clear()
                LoadMercator()
                _HasChanged = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' One text box serves both Mercator variants, so slot 0 holds either the standard parallel or
    ''' the scale factor, depending on MapProjectionMercatorType; the guard checks only type and
    ''' count, not the variant.
    ''' </summary>
    Private Sub txtbxMercStandardParallelOrScaleAtEquator_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxMercStandardParallelOrScaleAtEquator.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Mercator And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxMercStandardParallelOrScaleAtEquator.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Central meridian longitude goes to slot 1 of the four Mercator slots.
    ''' </summary>
    Private Sub txtbxMercLongCM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxMercLongCM.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Mercator And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxMercLongCM.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Handles the box named txtbxlMercFalseEasting; it writes slot 2 of four.
    ''' </summary>
    Private Sub txtbxlMercFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxlMercFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Mercator And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxlMercFalseEasting.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False northing fills slot 3, the last Mercator slot.
    ''' </summary>
    Private Sub txtbxMercFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxMercFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Mercator And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(3) = txtbxMercFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Modified Stereographic for Alaska uses only two slots: false easting in 0 and false northing
    ''' in 1.
    ''' </summary>
    Private Sub txtbxModifiedStereoFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxModifiedStereoFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ModifiedStereographicForAlaska And _Encoding.MapProjection.SystemDefinitionValues.Count = 2 Then
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxModifiedStereoFalseEasting.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False northing goes to slot 1, the last of the two.
    ''' </summary>
    Private Sub txtbxModifiedStereoFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxModifiedStereoFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ModifiedStereographicForAlaska And _Encoding.MapProjection.SystemDefinitionValues.Count = 2 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxModifiedStereoFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Miller Cylindrical keeps three slots: central meridian longitude, false easting, false
    ''' northing.
    ''' </summary>
    Private Sub txtbxMillerLongCM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxMillerLongCM.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.MillerCylindrical And _Encoding.MapProjection.SystemDefinitionValues.Count = 3 Then
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxMillerLongCM.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False easting goes to slot 1 of three.
    ''' </summary>
    Private Sub txtbxMillerFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxMillerFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.MillerCylindrical And _Encoding.MapProjection.SystemDefinitionValues.Count = 3 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxMillerFalseEasting.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False northing fills slot 2, the last of the three.
    ''' </summary>
    Private Sub txtbxMillerFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxMillerFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.MillerCylindrical And _Encoding.MapProjection.SystemDefinitionValues.Count = 3 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxMillerFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub


    ''' <summary>
    ''' Switches Oblique Mercator to the azimuth line form. As with Mercator, a click on the current
    ''' form changes nothing, so entered values survive.
    ''' </summary>
    Private Sub rdobtnObMercLineAzi_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnObMercLineAzi.MouseClick
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator Then
            If _Encoding.MapProjection.MapProjectionObliqueMercatorLineType <> MapProjectionSystemObliqueMercatorLineType.Azimuth Then
                _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Azimuth
                ' The azimuth form uses six slots and the point form eight, so the old list is
                ' dropped and LoadObliqueMercator rebuilds it for the newly stored line type.
                _Encoding.MapProjection.SystemDefinitionValues.Clear()
                LoadObliqueMercator()
                _HasChanged = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Switches to the two-point line form; same order of store, clear, reload and flag.
    ''' </summary>
    Private Sub rdobtnObMercLinePoint_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnObMercLinePoint.MouseClick
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator Then
            If _Encoding.MapProjection.MapProjectionObliqueMercatorLineType <> MapProjectionSystemObliqueMercatorLineType.Point Then
                _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Point
                _Encoding.MapProjection.SystemDefinitionValues.Clear()
                LoadObliqueMercator()
                _HasChanged = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Azimuth-form handlers also test the line type, so a box of the inactive form can never write
    ''' into the other form's list, even though the six-versus-eight count would already tell them
    ''' apart.
    ''' </summary>
    Private Sub txtbxObMercAziScaleCL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercAziScaleCL.TextChanged
        ' For example, with the azimuth form and six entries, typing "0.9996" sets slot 0; after a
        ' switch to the point form the count is no longer six and the line type differs, so the
        ' same box writes nothing.
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Azimuth And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxObMercAziScaleCL.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' The azimuthal angle goes to slot 1 of six.
    ''' </summary>
    Private Sub txtbxObMercAziAngle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercAziAngle.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Azimuth And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxObMercAziAngle.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Longitude of the azimuth measure point goes to slot 2 of six.
    ''' </summary>
    Private Sub txtbxObMercAziMeasurePointLong_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercAziMeasurePointLong.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Azimuth And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxObMercAziMeasurePointLong.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Latitude of the projection origin goes to slot 3 of six.
    ''' </summary>
    Private Sub txtbxObMercAziLatPO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercAziLatPO.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Azimuth And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then
            _Encoding.MapProjection.SystemDefinitionValues(3) = txtbxObMercAziLatPO.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False easting goes to slot 4 of six.
    ''' </summary>
    Private Sub txtbxObMercAziFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercAziFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Azimuth And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then
            _Encoding.MapProjection.SystemDefinitionValues(4) = txtbxObMercAziFalseEasting.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False northing fills slot 5, the last of the six azimuth slots.
    ''' </summary>
    Private Sub txtbxObMercAziFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercAziFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Azimuth And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then
            _Encoding.MapProjection.SystemDefinitionValues(5) = txtbxObMercAziFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Point-form handlers need line type Point and an eight-entry list; the scale factor on the
    ''' center line takes slot 0, as it does in the azimuth form.
    ''' </summary>
    Private Sub txtbxObMercPointScaleCL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercPointScaleCL.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Point And _Encoding.MapProjection.SystemDefinitionValues.Count = 8 Then
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxObMercPointScaleCL.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Latitude of the first line point goes to slot 1.
    ''' </summary>
    Private Sub txtbxObMercPointLineLat1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercPointLineLat1.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Point And _Encoding.MapProjection.SystemDefinitionValues.Count = 8 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxObMercPointLineLat1.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' The point slots run latitude 1, latitude 2, longitude 1, longitude 2, so the first longitude
    ''' goes to slot 3, not directly after its latitude.
    ''' </summary>
    Private Sub txtbxObMercPointLineLong1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercPointLineLong1.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Point And _Encoding.MapProjection.SystemDefinitionValues.Count = 8 Then
            _Encoding.MapProjection.SystemDefinitionValues(3) = txtbxObMercPointLineLong1.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Second latitude takes slot 2, between the first latitude and the first longitude.
    ''' </summary>
    Private Sub txtbxObMercPointLineLat2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercPointLineLat2.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Point And _Encoding.MapProjection.SystemDefinitionValues.Count = 8 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxObMercPointLineLat2.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Second longitude goes to slot 4, after the first longitude.
    ''' </summary>
    Private Sub txtbxObMercPointLineLong2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercPointLineLong2.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Point And _Encoding.MapProjection.SystemDefinitionValues.Count = 8 Then
            _Encoding.MapProjection.SystemDefinitionValues(4) = txtbxObMercPointLineLong2.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Latitude of the projection origin goes to slot 5 of eight.
    ''' </summary>
    Private Sub txtbxObMercPointLatPO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercPointLatPO.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Point And _Encoding.MapProjection.SystemDefinitionValues.Count = 8 Then
            _Encoding.MapProjection.SystemDefinitionValues(5) = txtbxObMercPointLatPO.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False easting goes to slot 6 of eight.
    ''' </summary>
    Private Sub txtbxObMercPointFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercPointFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Point And _Encoding.MapProjection.SystemDefinitionValues.Count = 8 Then
            _Encoding.MapProjection.SystemDefinitionValues(6) = txtbxObMercPointFalseEasting.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False northing fills slot 7, the last of the eight point slots.
    ''' </summary>
    Private Sub txtbxObMercPointFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxObMercPointFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator And _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Point And _Encoding.MapProjection.SystemDefinitionValues.Count = 8 Then
            _Encoding.MapProjection.SystemDefinitionValues(7) = txtbxObMercPointFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub


    ''' <summary>
    ''' Orthographic keeps four slots in the same order as Gnomonic: longitude and latitude of the
    ''' projection center, false easting, false northing.
    ''' </summary>
    Private Sub txtbxOrthoLongPC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxOrthoLongPC.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Orthographic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxOrthoLongPC.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' Latitude goes to slot 1 of four.
    ''' </summary>
    Private Sub txtbxOrthoLatPC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxOrthoLatPC.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Orthographic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxOrthoLatPC.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False easting goes to slot 2 of four.
    ''' </summary>
    Private Sub txtbxOrthoFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxOrthoFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Orthographic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxOrthoFalseEasting.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' False northing fills slot 3, the last Orthographic slot.
    ''' </summary>
    Private Sub txtbxOrthoFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxOrthoFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Orthographic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(3) = txtbxOrthoFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub


    ''' <summary>
    ''' Selects the standard-parallel form of Polar Stereographic; when the form really changes, the
    ''' list is cleared and LoadPolarStereographic rebuilds it.
    ''' </summary>
    Private Sub rdobtnPolarStereoStandardParallel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnPolarStereoStandardParallel.MouseClick
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.PolarStereographic Then
            If _Encoding.MapProjection.MapProjectionPolarStereoType <> MapProjectionSystemPolarStereoType.StandardParallel Then
                _Encoding.MapProjection.MapProjectionPolarStereoType = MapProjectionSystemPolarStereoType.StandardParallel
                _Encoding.MapProjection.SystemDefinitionValues.Clear()
                LoadPolarStereographic()
                _HasChanged = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selects the scale-factor-at-origin form; same store, clear, reload and flag sequence as its
    ''' partner.
    ''' </summary>
    Private Sub rdobtnPolarStereoScalePO_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnPolarStereoScalePO.MouseClick
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.PolarStereographic Then
            If _Encoding.MapProjection.MapProjectionPolarStereoType <> MapProjectionSystemPolarStereoType.ScaleFactorAtProjectionOrigin Then
                _Encoding.MapProjection.MapProjectionPolarStereoType = MapProjectionSystemPolarStereoType.ScaleFactorAtProjectionOrigin
                _Encoding.MapProjection.SystemDefinitionValues.Clear()
                LoadPolarStereographic()
                _HasChanged = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Both Polar Stereographic forms use four slots, so only type and count are tested; the
    ''' straight vertical longitude from pole takes slot 0.
    ''' </summary>
    Private Sub txtbxPolardStereoStraightVertLongPole_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPolardStereoStraightVertLongPole.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.PolarStereographic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxPolardStereoStraightVertLongPole.Text
            _HasChanged = True
        End If
    End Sub
    ''' <summary>
    ''' A single box serves both forms, so slot 1 holds the standard parallel or the scale factor at
    ''' origin, depending on MapProjectionPolarStereoType.
    ''' </summary>
    Private Sub txtbxPolardStereoStandardParallelOrScalePO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPolardStereoStandardParallelOrScalePO.TextChanged
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.PolarStereographic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxPolardStereoStandardParallelOrScalePO.Text
            _HasChanged = True
        End If
    End Sub

End Class
