' Fills the planar-encoding form's projection and grid-coordinate panels from the parameters held
' in _Encoding. Each Load routine shows its own group box and forces the relevant
' SystemDefinitionValues list to the exact number of slots that projection uses. It then copies
' the slots by fixed index into that projection's text boxes. Map projections read from
' _Encoding.MapProjection, while the UTM and UPS routines read from _Encoding.GridCoordSystem.
' Several routines also pick a radio button and label from a variant enumeration on the same
' object, and write a default variant back when the stored one matches neither choice. Because the
' lists are resized in place, loading changes the shared encoding as well as the form.
Imports mwOpenMetadataManager.FGDCMetadata

Partial Class frmPlanarEncoding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slot layout is 0 standard parallel, 1 longitude of central meridian, 2 false easting and 3
    ''' false northing, judged by the text box each index feeds.
    ''' </summary>
    Private Sub LoadEquirectangular()
        ' Group boxes are only ever made visible in this file; none of these routines hides
        ' another projection's box.
        Me.grpbxEquirectangular.Visible = True

        ' Any count other than four, including zero, replaces the whole list with four empty
        ' strings rather than padding or trimming it. A list of three saved values therefore
        ' becomes four blanks and the old values are lost. This check is what makes the fixed
        ' indexes below valid.
        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 4 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        ' After the check, indexes 0 to 3 always exist, so these reads cannot go out of range.
        Me.txtbxEquirectStandardParallel.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxEquirectLongCM.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxEquirectFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
        Me.txtbxEquirectFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
    End Sub

    ''' <summary>
    ''' Uses five slots: height of the perspective point, longitude then latitude of the projection
    ''' center, false easting and false northing.
    ''' </summary>
    Private Sub LoadGeneralVerticalNearsidedPerspective()
        Me.grpbxGeneralVerticalNearsidedPerspective.Visible = True

        ' Exactly five slots are required. For example, a four-value list left by another
        ' projection is wiped to five blanks.
        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 5 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxVerticalNearPerspectiveHeight.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxVerticalNearPerspectiveLongPC.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxVerticalNearPerspectiveLatPC.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
        Me.txtbxVerticalNearPerspectiveFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
        Me.txtbxVerticalNearPerspectiveFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(4)
    End Sub

    ''' <summary>
    ''' Four slots, with the projection center's longitude before its latitude, then false easting
    ''' and false northing. The orthographic, Lambert azimuthal and stereographic routines use the
    ''' same layout.
    ''' </summary>
    Private Sub LoadGnomonic()
        Me.grpbxGnomonic.Visible = True

        ' A mismatched count discards every stored value, not just the extra or missing ones.
        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 4 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxGnomonicLongPC.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxGnomonicLatPC.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxGnomonicFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
        Me.txtbxGnomonicFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
    End Sub

    Private Sub LoadLambertAzimuthalEqualArea()
        Me.grpbxLambertAzimuthalEqualArea.Visible = True

        ' Same four-slot rule as the gnomonic routine; only the target text boxes differ.
        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 4 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxLambertAziLongPC.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxLambertAziLatPC.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxLambertAziFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
        Me.txtbxLambertAziFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
    End Sub

    ''' <summary>
    ''' Six slots: two standard parallels, longitude of central meridian, latitude of projection
    ''' origin, false easting and false northing.
    ''' </summary>
    Private Sub LoadLambertConformalConic()
        Me.grpbxLambertConformalConic.Visible = True

        ' A five-value list is treated as one holding only the first standard parallel. An empty
        ' second parallel is inserted at index 1 and the rest shift right, so [a, b, c, d, e]
        ' becomes [a, "", b, c, d, e] and b lands in the central meridian box. This must run
        ' before the six-count check, or that check would wipe the five values.
        If Me._Encoding.MapProjection.SystemDefinitionValues.Count = 5 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Insert(1, "")
        End If

        ' Any count other than six after that insert, such as 0, 4 or 7, resets the list to six
        ' blanks.
        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 6 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxLambertConStandardParallel1.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxLambertConStandardParallel2.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)

        Me.txtbxLambertConLongCM.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
        Me.txtbxLambertConLatPO.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
        Me.txtbxLambertConFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(4)
        Me.txtbxLambertConFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(5)
    End Sub

    ''' <summary>
    ''' Four slots. Slot 0 holds either a standard parallel or a scale factor at the equator,
    ''' depending on MapProjectionMercatorType.
    ''' </summary>
    Private Sub LoadMercator()
        Me.grpbxMercator.Visible = True

        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 4 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        ' The variant decides only which radio button is checked and how the shared label reads;
        ' the same text box shows slot 0 in both cases.
        If Me._Encoding.MapProjection.MapProjectionMercatorType = SpatialReferenceClasses.MapProjectionSystemMercatorType.ScaleFactorAtEquator Then
            ' Setting Checked raises the radio button's CheckedChanged event when the value
            ' changes, so any handler tied to it runs during this load.
            Me.rdobtnMercScaleFactorAtEquator.Checked = True
            Me.lblMercStandardParallelOrScaleAtEquator.Text = "Scale Factor At Equator"
        ElseIf Me._Encoding.MapProjection.MapProjectionMercatorType = SpatialReferenceClasses.MapProjectionSystemMercatorType.StandardParallel Then
            Me.rdobtnMercStandardParallel.Checked = True
            Me.lblMercStandardParallelOrScaleAtEquator.Text = "Standard Parallel"
        Else
            ' Any other variant value is treated as unset: the model is switched to
            ' StandardParallel so that the form and the encoding agree after loading.
            Me.rdobtnMercStandardParallel.Checked = True
            Me._Encoding.MapProjection.MapProjectionMercatorType = SpatialReferenceClasses.MapProjectionSystemMercatorType.StandardParallel
            Me.lblMercStandardParallelOrScaleAtEquator.Text = "Standard Parallel"
        End If

        ' The slot text is shown unchanged whichever variant is selected; no conversion happens
        ' between a parallel and a scale factor.
        Me.txtbxMercStandardParallelOrScaleAtEquator.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)

        Me.txtbxMercLongCM.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxlMercFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
        Me.txtbxMercFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
    End Sub

    ''' <summary>
    ''' Only false easting and false northing are stored, in two slots.
    ''' </summary>
    Private Sub LoadModifiedStereographicForAlaska()
        Me.grpbxModifiedStereographicforAlaska.Visible = True

        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 2 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxModifiedStereoFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxModifiedStereoFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
    End Sub

    ''' <summary>
    ''' Three slots: longitude of central meridian, false easting and false northing. The sinusoidal
    ''' and van der Grinten routines use the same layout.
    ''' </summary>
    Private Sub LoadMillerCylindrical()
        Me.grpbxMillerCylindrical.Visible = True

        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 3 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxMillerLongCM.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxMillerFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxMillerFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
    End Sub

    ''' <summary>
    ''' The line type chooses between two slot layouts of different lengths: six for the azimuth
    ''' form and eight for the two-point form. The unused panel is hidden and its text boxes are
    ''' blanked, so text left from the other form does not stay behind.
    ''' </summary>
    Private Sub LoadObliqueMercator()
        Me.grpbxObliqueMercator.Visible = True

        If Me._Encoding.MapProjection.MapProjectionObliqueMercatorLineType = SpatialReferenceClasses.MapProjectionSystemObliqueMercatorLineType.Azimuth Then
            ' Switching the stored type between Azimuth and Point changes the required count. An
            ' eight-value point list read under Azimuth is cleared to six blanks here.
            If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 6 Then
                Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            End If

            Me.rdobtnObMercLineAzi.Checked = True
            Me.pnlObMercAzimuth.Visible = True
            Me.pnlObMercPoint.Visible = False
            ' Blanking the point boxes leaves only the azimuth values on screen for this variant.
            Me.txtbxObMercPointScaleCL.Text = ""
            Me.txtbxObMercPointLineLat1.Text = ""
            Me.txtbxObMercPointLineLong1.Text = ""
            Me.txtbxObMercPointLineLat2.Text = ""
            Me.txtbxObMercPointLineLong2.Text = ""
            Me.txtbxObMercPointLatPO.Text = ""
            Me.txtbxObMercPointFalseEasting.Text = ""
            Me.txtbxObMercPointFalseNorthing.Text = ""

            ' Azimuth layout: scale factor at center line, azimuthal angle, longitude of the
            ' azimuth measure point, latitude of projection origin, false easting and false
            ' northing.
            Me.txtbxObMercAziScaleCL.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
            Me.txtbxObMercAziAngle.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
            Me.txtbxObMercAziMeasurePointLong.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
            Me.txtbxObMercAziLatPO.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
            Me.txtbxObMercAziFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(4)
            Me.txtbxObMercAziFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(5)
        ElseIf Me._Encoding.MapProjection.MapProjectionObliqueMercatorLineType = SpatialReferenceClasses.MapProjectionSystemObliqueMercatorLineType.Point Then
            ' Eight slots for the two-point form; a six-value azimuth list is wiped to eight
            ' blanks here.
            If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 8 Then
                Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            End If

            Me.rdobtnObMercLinePoint.Checked = True
            Me.pnlObMercAzimuth.Visible = False
            Me.pnlObMercPoint.Visible = True
            Me.txtbxObMercAziScaleCL.Text = ""
            Me.txtbxObMercAziAngle.Text = ""
            Me.txtbxObMercAziMeasurePointLong.Text = ""
            Me.txtbxObMercAziLatPO.Text = ""
            Me.txtbxObMercAziFalseEasting.Text = ""
            Me.txtbxObMercAziFalseNorthing.Text = ""

            ' Slots are not read in box order. The list holds the scale factor, both latitudes (1,
            ' 2), both longitudes (3, 4), then origin latitude and the false offsets. Point 1
            ' therefore takes slots 1 and 3, and point 2 takes slots 2 and 4; anything writing
            ' these boxes back into the list has to keep that interleaving.
            Me.txtbxObMercPointScaleCL.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
            Me.txtbxObMercPointLineLat1.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
            Me.txtbxObMercPointLineLong1.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
            Me.txtbxObMercPointLineLat2.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
            Me.txtbxObMercPointLineLong2.Text = Me._Encoding.MapProjection.SystemDefinitionValues(4)
            Me.txtbxObMercPointLatPO.Text = Me._Encoding.MapProjection.SystemDefinitionValues(5)
            Me.txtbxObMercPointFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(6)
            Me.txtbxObMercPointFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(7)
        Else
            ' A line type that is neither Azimuth nor Point falls back to Azimuth. It is written
            ' to the model before the count check, so the list is then shaped for six slots.
            Me._Encoding.MapProjection.MapProjectionObliqueMercatorLineType = SpatialReferenceClasses.MapProjectionSystemObliqueMercatorLineType.Azimuth

            If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 6 Then
                Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
                Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            End If

            ' From here this branch repeats the Azimuth branch step for step.
            Me.rdobtnObMercLineAzi.Checked = True
            Me.pnlObMercAzimuth.Visible = True
            Me.pnlObMercPoint.Visible = False
            Me.txtbxObMercPointScaleCL.Text = ""
            Me.txtbxObMercPointLineLat1.Text = ""
            Me.txtbxObMercPointLineLong1.Text = ""
            Me.txtbxObMercPointLineLat2.Text = ""
            Me.txtbxObMercPointLineLong2.Text = ""
            Me.txtbxObMercPointLatPO.Text = ""
            Me.txtbxObMercPointFalseEasting.Text = ""
            Me.txtbxObMercPointFalseNorthing.Text = ""

            Me.txtbxObMercAziScaleCL.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
            Me.txtbxObMercAziAngle.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
            Me.txtbxObMercAziMeasurePointLong.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
            Me.txtbxObMercAziLatPO.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
            Me.txtbxObMercAziFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(4)
            Me.txtbxObMercAziFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(5)
        End If
    End Sub

    Private Sub LoadOrthographic()
        Me.grpbxOrthographic.Visible = True

        ' Four slots, center longitude first, as in the gnomonic routine.
        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 4 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxOrthoLongPC.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxOrthoLatPC.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxOrthoFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
        Me.txtbxOrthoFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
    End Sub

    ''' <summary>
    ''' Four slots: straight vertical longitude from pole, then either a standard parallel or a
    ''' scale factor at projection origin, then false easting and false northing.
    ''' </summary>
    Private Sub LoadPolarStereographic()
        Me.grpbxPolarStereographic.Visible = True

        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 4 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        ' As with Mercator, the variant chooses the radio button and label text. Here the value
        ' that changes meaning is slot 1, not slot 0.
        If Me._Encoding.MapProjection.MapProjectionPolarStereoType = SpatialReferenceClasses.MapProjectionSystemPolarStereoType.ScaleFactorAtProjectionOrigin Then
            Me.rdobtnPolarStereoScalePO.Checked = True
            Me.lblPolardStereoStandardParallelOrScalePO.Text = "Scale Factor at Projection Origin"
        ElseIf Me._Encoding.MapProjection.MapProjectionPolarStereoType = SpatialReferenceClasses.MapProjectionSystemPolarStereoType.StandardParallel Then
            Me.rdobtnPolarStereoStandardParallel.Checked = True
            Me.lblPolardStereoStandardParallelOrScalePO.Text = "Standard Parallel"
        Else
            ' A variant that matches neither choice defaults to StandardParallel in the model
            ' before the radio button is set.
            Me._Encoding.MapProjection.MapProjectionPolarStereoType = SpatialReferenceClasses.MapProjectionSystemPolarStereoType.StandardParallel
            Me.rdobtnPolarStereoStandardParallel.Checked = True
            Me.lblPolardStereoStandardParallelOrScalePO.Text = "Standard Parallel"
        End If

        Me.txtbxPolardStereoStraightVertLongPole.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxPolardStereoStandardParallelOrScalePO.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxPolardStereoFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
        Me.txtbxPolardStereoFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
    End Sub

    ''' <summary>
    ''' Four slots: longitude of central meridian, latitude of projection origin, false easting and
    ''' false northing.
    ''' </summary>
    Private Sub LoadPolyconic()
        Me.grpbxPolyconic.Visible = True

        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 4 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxPolyconLongCM.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxPolyconLatPO.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxPolyconFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
        Me.txtbxPolyconFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
    End Sub

    ''' <summary>
    ''' Three slots, with the projection-center longitude first, then false easting and false
    ''' northing.
    ''' </summary>
    Private Sub LoadRobinson()
        Me.grpbxRobinson.Visible = True

        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 3 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxRobinLongPC.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxRobinFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxRobinFalseNothing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
    End Sub

    Private Sub LoadSinusoidal()
        Me.grpbxSinusoidal.Visible = True

        ' Three slots in the same order as the Miller cylindrical routine.
        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 3 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxSinuLongCM.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxSinuFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxSinuFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
    End Sub

    ''' <summary>
    ''' Four slots: Landsat number, path number, false easting and false northing.
    ''' </summary>
    Private Sub LoadSpaceObliqueMercatorLandsat()
        Me.grpbxSpaceObliqueMercatorLandsat.Visible = True

        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 4 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxSpaceObliqueLandsatNum.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxSpaceObliquePathNum.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxSpaceObliqueFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
        Me.txtbxSpaceObliqueFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
    End Sub

    Private Sub LoadStereographic()
        Me.grpbxStereographic.Visible = True

        ' Center longitude comes before center latitude, as in the gnomonic and orthographic
        ' routines.
        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 4 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxStereoLongPC.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxStereoLatPC.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxStereoFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
        Me.txtbxStereoFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
    End Sub

    ''' <summary>
    ''' Five slots: scale factor at central meridian, longitude of central meridian, latitude of
    ''' projection origin, false easting and false northing.
    ''' </summary>
    Private Sub LoadTransverseMercator()
        Me.grpbxTransverseMercator.Visible = True

        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 5 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxTransMercScaleFCM.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxTransMercLongCM.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxTransMercLatPO.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
        Me.txtbxTransMercFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(3)
        Me.txtbxTransMercFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(4)
    End Sub

    Private Sub LoadvanderGrinten()
        Me.grpbxvanderGrinten.Visible = True

        ' Three slots: central meridian longitude, false easting and false northing.
        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 3 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxVanDerGrintenFalseLongCM.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
        Me.txtbxVanDerGrintenFalseEasting.Text = Me._Encoding.MapProjection.SystemDefinitionValues(1)
        Me.txtbxVanDerGrintenFalseNorthing.Text = Me._Encoding.MapProjection.SystemDefinitionValues(2)
    End Sub

    ''' <summary>
    ''' A single free-form slot holds the whole definition. Any other count, including zero, leaves
    ''' one empty string.
    ''' </summary>
    Private Sub LoadOtherProjectionDefinition()
        Me.grpbxOtherProjectionDefinition.Visible = True

        If Me._Encoding.MapProjection.SystemDefinitionValues.Count <> 1 Then
            Me._Encoding.MapProjection.SystemDefinitionValues.Clear()
            Me._Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        Me.txtbxOtherProjectionDef.Text = Me._Encoding.MapProjection.SystemDefinitionValues(0)
    End Sub

    ''' <summary>
    ''' Reads GridCoordSystem rather than MapProjection, so this list is sized and shown
    ''' independently of the map projection list. The six slots are a zone identifier followed by
    ''' the five transverse Mercator parameters in LoadTransverseMercator's order.
    ''' </summary>
    Private Sub LoadUniversalTransverseMercator()
        Me.grpbxUniversalTransverseMercator.Visible = True

        ' The required count is one more than the transverse Mercator count because slot 0 holds
        ' the zone.
        If Me._Encoding.GridCoordSystem.SystemDefinitionValues.Count <> 6 Then
            Me._Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
            Me._Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
            Me._Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
            Me._Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
            Me._Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
            Me._Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
            Me._Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
        End If

        Me.txtbxUTMZoneID.Text = Me._Encoding.GridCoordSystem.SystemDefinitionValues(0)
        Me.txtbxUTMScaleCM.Text = Me._Encoding.GridCoordSystem.SystemDefinitionValues(1)
        Me.txtbxUTMLongCM.Text = Me._Encoding.GridCoordSystem.SystemDefinitionValues(2)
        Me.txtbxUTMLatPO.Text = Me._Encoding.GridCoordSystem.SystemDefinitionValues(3)
        Me.txtbxUTMFalseEasting.Text = Me._Encoding.GridCoordSystem.SystemDefinitionValues(4)
        Me.txtbxUTMFalseNorthing.Text = Me._Encoding.GridCoordSystem.SystemDefinitionValues(5)
    End Sub

    ''' <summary>
    ''' Five slots on GridCoordSystem: zone identifier, straight vertical longitude from pole,
    ''' standard parallel or scale factor, false easting and false northing.
    ''' </summary>
    Private Sub LoadUniversalPolarStereographic()
        Me.grpbxUniversalPolarStereographic.Visible = True

        If Me._Encoding.GridCoordSystem.SystemDefinitionValues.Count <> 5 Then
            Me._Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
            Me._Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
            Me._Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
            Me._Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
            Me._Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
            Me._Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
        End If

        ' The variant logic matches the polar stereographic routine, but the value that changes
        ' meaning is slot 2, and these label texts end with a colon.
        If Me._Encoding.GridCoordSystem.GridCoordUPSType = SpatialReferenceClasses.GridCoordSystemUPSType.ScaleFactorAtProjectionOrigin Then
            Me.rdobtnUPSScalePO.Checked = True
            Me.lblUPSStandardParallelOrScalePO.Text = "Scale Factor at Projection Origin:"
        ElseIf Me._Encoding.GridCoordSystem.GridCoordUPSType = SpatialReferenceClasses.GridCoordSystemUPSType.StandardParallel Then
            Me.rdobtnUPSStandardParallel.Checked = True
            Me.lblUPSStandardParallelOrScalePO.Text = "Standard Parallel:"
        Else
            ' A variant that matches neither choice is stored back as StandardParallel before the
            ' radio button is checked.
            Me._Encoding.GridCoordSystem.GridCoordUPSType = SpatialReferenceClasses.GridCoordSystemUPSType.StandardParallel
            Me.rdobtnUPSStandardParallel.Checked = True
            Me.lblUPSStandardParallelOrScalePO.Text = "Standard Parallel:"
        End If

        ' Slot 0 is the zone, so every polar stereographic parameter sits one index later than in
        ' LoadPolarStereographic.
        Me.txtbxUPSZoneID.Text = Me._Encoding.GridCoordSystem.SystemDefinitionValues(0)
        Me.txtbxUPSStraightVertLongPole.Text = Me._Encoding.GridCoordSystem.SystemDefinitionValues(1)
        Me.txtbxUPSStandardParallelOrScalePO.Text = Me._Encoding.GridCoordSystem.SystemDefinitionValues(2)
        Me.txtbxUPSFalseEasting.Text = Me._Encoding.GridCoordSystem.SystemDefinitionValues(3)
        Me.txtbxUPSFalseNorthing.Text = Me._Encoding.GridCoordSystem.SystemDefinitionValues(4)
    End Sub

End Class
