Imports System.Windows.Forms

Partial Public Class frmPlanarEncoding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the Lambert Conformal Conic FN value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSLambertFalseNorthing_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSLambertFalseNorthing.TextChanged

        ' The list is written only when its length matches the Lambert Conformal Conic layout of
        ' seven entries. Oblique Mercator with an azimuth line also uses seven entries, so the
        ' projection type test is what keeps this box from writing into that list.
        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.LambertConformalConic And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            ' Slot 6 is the last of the seven and holds the false northing. The text is stored as
            ' typed, with no trimming and no check that it parses as a number.
            _Encoding.GridCoordSystem.SystemDefinitionValues(6) = txtbxSPCSLambertFalseNorthing.Text
            ' Any text change that passes the guard marks the record modified, even when the new
            ' text equals the stored value. Text set from code also raises TextChanged, so filling
            ' this box while the list already holds seven entries sets the flag too.
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Transverse Mercator ZoneID value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSTransMercZoneID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSTransMercZoneID.TextChanged

        ' Transverse Mercator uses six entries: 0 zone, 1 scale factor at central meridian, 2
        ' central meridian longitude, 3 latitude of projection origin, 4 false easting, 5 false
        ' northing. When the count differs, the edit is dropped and the modified flag is left as
        ' it was. The And operator evaluates every test, so GridCoordSystem and
        ' SystemDefinitionValues must exist even when the type does not match.
        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.TransverseMercator And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 6 Then
            ' Slot 0 holds the zone identifier in every state plane layout. The type tests above
            ' decide which layout the remaining slots follow.
            _Encoding.GridCoordSystem.SystemDefinitionValues(0) = txtbxSPCSTransMercZoneID.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Transverse Mercator ScaleFactorCM value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSTransMercSFCM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSTransMercSFCM.TextChanged

        ' Each of the six Transverse Mercator handlers repeats this guard, so a change to the
        ' layout length must be made in all of them at once.
        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.TransverseMercator And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 6 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(1) = txtbxSPCSTransMercSFCM.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Transverse Mercator LongCM value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSTransMercLongCM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSTransMercLongCM.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.TransverseMercator And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 6 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(2) = txtbxSPCSTransMercLongCM.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Transverse Mercator LatPO value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSTransMercLatPO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSTransMercLatPO.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.TransverseMercator And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 6 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(3) = txtbxSPCSTransMercLatPO.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Transverse Mercator FalseEasting value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSTransMercFalseEasting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSTransMercFalseEasting.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.TransverseMercator And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 6 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(4) = txtbxSPCSTransMercFalseEasting.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Transverse Mercator FalseNorthing value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSTransMercFalseNorthing_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSTransMercFalseNorthing.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.TransverseMercator And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 6 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(5) = txtbxSPCSTransMercFalseNorthing.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator ZoneID value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSObMercAziZoneID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSObMercAziZoneID.TextChanged

        ' Oblique Mercator with an azimuth line uses seven entries: 0 zone, 1 scale at centre
        ' line, 2 azimuth angle, 3 azimuth measure point longitude, 4 latitude of projection
        ' origin, 5 false easting, 6 false northing. The line type test keeps this box out of the
        ' point layout, whose slots 2 to 6 hold different values.
        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Azimuth And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(0) = txtbxSPCSObMercAziZoneID.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator ScaleAtCL value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSObMercAziScaleAtCL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSObMercAziScaleAtCL.TextChanged

        ' Each of the seven azimuth handlers repeats this guard, so a change to the layout length
        ' must be made in all of them at once.
        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Azimuth And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(1) = txtbxSPCSObMercAziScaleAtCL.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator AziAngle value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSObMercAziAziAngle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSObMercAziAziAngle.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Azimuth And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(2) = txtbxSPCSObMercAziAziAngle.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator AziMeasurePointLong value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSObMercAziAziMeasurePointLong_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSObMercAziAziMeasurePointLong.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Azimuth And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(3) = txtbxSPCSObMercAziAziMeasurePointLong.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator LatPO value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSObMercAziLatPO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSObMercAziLatPO.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Azimuth And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(4) = txtbxSPCSObMercAziLatPO.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator FalseEasting value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSObMercAziFalseEasting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSObMercAziFalseEasting.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Azimuth And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(5) = txtbxSPCSObMercAziFalseEasting.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator FalseNorthing value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSObMercAziFalseNorthing_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSObMercAziFalseNorthing.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Azimuth And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(6) = txtbxSPCSObMercAziFalseNorthing.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator Point ZoneID value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSOMPointZoneID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSOMPointZoneID.TextChanged

        ' Oblique Mercator with a point line uses nine entries: 0 zone, 1 scale at centre line, 2
        ' and 3 latitudes of the first and second points, 4 and 5 their longitudes, 6 latitude of
        ' projection origin, 7 false easting, 8 false northing.
        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Point And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 9 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(0) = txtbxSPCSOMPointZoneID.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator Point ScaleAtCL value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSOMPointScaleCL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSOMPointScaleCL.TextChanged

        ' Each of the nine point handlers repeats this guard, so a change to the layout length
        ' must be made in all of them at once.
        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Point And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 9 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(1) = txtbxSPCSOMPointScaleCL.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator Point first oblique line latitude into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSOMPointObLat1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSOMPointObLat1.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Point And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 9 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(2) = txtbxSPCSOMPointObLat1.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator Point first oblique line longitude into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSOMPointObLon1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSOMPointObLon1.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Point And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 9 Then
            ' The first point's longitude goes to slot 4, after both latitudes, because this
            ' layout groups the two latitudes first and the two longitudes after them.
            _Encoding.GridCoordSystem.SystemDefinitionValues(4) = txtbxSPCSOMPointObLon1.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator Point second oblique line latitude into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSOMPointObLat2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSOMPointObLat2.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Point And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 9 Then
            ' The second latitude sits in slot 3, directly after the first latitude in slot 2.
            _Encoding.GridCoordSystem.SystemDefinitionValues(3) = txtbxSPCSOMPointObLat2.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator Point second oblique line longitude into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSOMPointObLon2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSOMPointObLon2.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Point And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 9 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(5) = txtbxSPCSOMPointObLon2.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator Point LatOfProjOrig value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSOMPointLatOfProjOrig_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSOMPointLatOfProjOrig.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Point And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 9 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(6) = txtbxSPCSOMPointLatOfProjOrig.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator Point FalseEasting value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSOMPointFalseEasting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSOMPointFalseEasting.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Point And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 9 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(7) = txtbxSPCSOMPointFalseEasting.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Oblique Mercator Point FalseNorthing value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSOMPointFalseNorthing_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSOMPointFalseNorthing.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.ObliqueMercator And _
           _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemObliqueMercatorLineType.Point And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 9 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(8) = txtbxSPCSOMPointFalseNorthing.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the PolyConic ZoneID value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSPolyconZoneID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSPolyconZoneID.TextChanged

        ' PolyConic uses five entries: 0 zone, 1 central meridian longitude, 2 latitude of
        ' projection origin, 3 false easting, 4 false northing. The ARC layout also has five
        ' entries, so the state plane system type test is what keeps the two apart.
        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.PolyConic And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(0) = txtbxSPCSPolyconZoneID.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the PolyConic LongCM value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSPolyconLongCM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSPolyconLongCM.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.PolyConic And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(1) = txtbxSPCSPolyconLongCM.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the PolyConic LatPO value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSPolyconLatPO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSPolyconLatPO.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.PolyConic And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(2) = txtbxSPCSPolyconLatPO.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the PolyConic FalseEasting value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSPolyconFalseEasting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSPolyconFalseEasting.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.PolyConic And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(3) = txtbxSPCSPolyconFalseEasting.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the PolyConic FalseNorthing value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxSPCSPolyconFalseNorthing_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxSPCSPolyconFalseNorthing.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.StatePlaneCoordinateSystem And _
           _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemStatePlaneType.PolyConic And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(4) = txtbxSPCSPolyconFalseNorthing.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Checks for atypical events (Mouse Clicks) in the Master Coordinate System (ARC) radio buttons, and updates as necessary
    ''' </summary>
    ''' <remarks>
    ''' VB6 allowed unchecking of radio buttons when clicking on a checked radio button.  Therefore, this function was replicated;
    ''' thus rendering all buttons within the group "unchecked."  This allows the click to be captured and the Text fields
    ''' updated accordingly.
    ''' </remarks>
    Private Sub rdobtnARCEquirectangular_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnARCEquirectangular.MouseClick

        ' This acts only inside the ARC system. Clicks while another grid system is selected
        ' change nothing.
        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.ARCCoordinateSystem Then

            ' Clicking the option already in force leaves the type, the values and the modified
            ' flag untouched, so a repeat click does not wipe entered text.
            If _Encoding.GridCoordSystem.GridCoordARCCoordType <> FGDCMetadata.SpatialReferenceClasses.GridCoordSystemARCCoordType.Equirectangular Then

                ' The type is set before the list is cleared and reloaded, so anything reading
                ' GridCoordARCCoordType during the reload sees the new type.
                _Encoding.GridCoordSystem.GridCoordARCCoordType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemARCCoordType.Equirectangular
                ' Values from the previous ARC type are discarded rather than carried over. While
                ' the list is empty, the ARC text box handlers skip their writes, since each needs
                ' a count of five.
                _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
                LoadARCCoordinateSystem()
                ' The flag is set only when the ARC type actually changes.
                _HasChanged = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies the same rules as the equirectangular option, but for the azimuthal equidistant
    ''' type. A click on the option already in force does nothing, and any other change clears the
    ''' values and reloads them.
    ''' </summary>
    Private Sub rdobtnARCAzimuthEquidist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnARCAzimuthEquidist.MouseClick

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.ARCCoordinateSystem Then

            If _Encoding.GridCoordSystem.GridCoordARCCoordType <> FGDCMetadata.SpatialReferenceClasses.GridCoordSystemARCCoordType.AzimuthalEquidistant Then

                _Encoding.GridCoordSystem.GridCoordARCCoordType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemARCCoordType.AzimuthalEquidistant
                _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
                LoadARCCoordinateSystem()
                _HasChanged = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Saves the ARC Coordinate System ZoneID value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxARCSystemZoneID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxARCSystemZoneID.TextChanged

        ' The ARC layout holds five entries: 0 zone, 1 standard parallel or central meridian
        ' longitude, 2 central meridian longitude or latitude of projection origin, 3 false
        ' easting, 4 false northing. The guard does not test the ARC type, so both ARC types write
        ' into these same slots.
        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.ARCCoordinateSystem And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(0) = txtbxARCSystemZoneID.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the ARC Coordinate System StandardParOrLongCM value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxStandardParOrLongCM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxARCStandardParOrLongCM.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.ARCCoordinateSystem And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(1) = txtbxARCStandardParOrLongCM.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the ARC Coordinate System LongCMOrLatPrjO value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxLongCMOrLatPrjO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxARCLongCMOrLatPrjO.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.ARCCoordinateSystem And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(2) = txtbxARCLongCMOrLatPrjO.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the ARC Coordinate System FalseEasting value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxARCFalseEasting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxARCFalseEasting.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.ARCCoordinateSystem And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(3) = txtbxARCFalseEasting.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the ARC Coordinate System FalseNorthing value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxARCFalseNorthing_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxARCFalseNorthing.TextChanged

        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.ARCCoordinateSystem And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(4) = txtbxARCFalseNorthing.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Saves the Other Grid Coordinate System Definition value into the Encoding parameters, when changes are made
    ''' </summary>
    Private Sub txtbxOtherGridSysDef_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxOtherGridSysDef.TextChanged

        ' The other grid system keeps its whole definition as free text in a single entry. Any
        ' other count leaves the edit unsaved.
        If _Encoding.GridCoordSystem.GridSystemType = FGDCMetadata.SpatialReferenceClasses.GridCoordSystemType.OtherGridSystem And _
           _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 1 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(0) = txtbxOtherGridSysDef.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Handles changes to the Local Planar Description value
    ''' </summary>
    Private Sub txtbxLocalPlanarDesc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxLocalPlanarDesc.TextChanged

        If _Encoding.SystemType = FGDCMetadata.SpatialReferenceClasses.PlanarSystemType.LocalPlanarSystem Then
            _Encoding.LocalPlanarSystem.Description = txtbxLocalPlanarDesc.Text
            _HasChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Handles changes to the Local Planar Georef Info value
    ''' </summary>
    Private Sub txtbxLocalPlanarGeorefInfo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxLocalPlanarGeorefInfo.TextChanged

        If _Encoding.SystemType = FGDCMetadata.SpatialReferenceClasses.PlanarSystemType.LocalPlanarSystem Then
            _Encoding.LocalPlanarSystem.GeoreferenceInfo = txtbxLocalPlanarGeorefInfo.Text
            _HasChanged = True
        End If

    End Sub

End Class
