' Fills the planar-encoding dialog from the working _Encoding object and writes user edits back
' into it. Each grid loader shows one group box, picks the radio button and panel for the stored
' subtype, and forces GridCoordSystem.SystemDefinitionValues to the slot count that layout needs.
' It then copies the list slot by slot into text boxes, while the local planar loader reads two
' named properties instead. The TextChanged handlers go the other way for map projections: each
' writes its text box into a fixed slot of MapProjection.SystemDefinitionValues only when the
' projection type and slot count match, and sets _HasChanged. Changing the encoding-type combo
' resets and reloads only when the chosen name differs from the current encoding, and OK passes
' _Encoding and _RealEncoding to CopyEncoding.
Partial Class frmPlanarEncoding
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

    ''' <summary>
    ''' Shows the state plane layout for the stored subtype. Each branch checks exactly one radio
    ''' button and makes exactly one of the five subtype panels visible. It then sizes
    ''' SystemDefinitionValues to that subtype's slot count and copies the slots into that panel's
    ''' text boxes. Slot counts per subtype: Lambert 7, oblique Mercator azimuth 7, oblique Mercator
    ''' point 9, polyconic 5, transverse Mercator 6.
    ''' </summary>
    Private Sub LoadStatePlaneCoordinateSystem()
        ' Only makes the group box visible; nothing here hides the other grid group boxes.
        grpbxStatePlaneCoordinateSystem.Visible = True
        ' Lambert conformal conic uses seven slots in this order: zone, two standard parallels,
        ' central meridian longitude, projection-origin latitude, false easting, false northing.
        If _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses. _
                                            GridCoordSystemStatePlaneType.LambertConformalConic Then

            rdobtnSPCSLambertConformal.Checked = True
            pnlSPCSLambertConformal.Visible = True
            pnlSPCSTransMerc.Visible = False
            pnlSPCSObMercAzi.Visible = False
            pnlSPCSObliqueMercPoint.Visible = False
            pnlSPCSPolyconic.Visible = False

            ' The list is shared by every grid layout, so a count mismatch means it holds another
            ' layout's values. It is cleared rather than trimmed or padded. For example, five
            ' polyconic values become seven empty strings, and the Item(0) to Item(6) reads below
            ' cannot go out of range.
            If _Encoding.GridCoordSystem.SystemDefinitionValues.Count <> 7 Then
                _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
                For l As Integer = 1 To 7
                    _Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
                Next
            End If

            ' Setting Text raises each box's TextChanged event, so any handler on these boxes runs
            ' during the load.
            txtbxSPCSLambertZoneIdentifier.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(0)
            txtbxSPCSLambertStandardParallel1.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(1)
            txtbxSPCSLambertStandardParallel2.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(2)
            txtbxSPCSLambertLongCM.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(3)
            txtbxSPCSLambertLatPO.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(4)
            txtbxSPCSLambertFalseEasting.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(5)
            txtbxSPCSLambertFalseNorthing.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(6)

        ElseIf _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses. _
                                            GridCoordSystemStatePlaneType.ObliqueMercator Then
            ' Oblique Mercator has two layouts, chosen by the line type: azimuth uses seven slots
            ' and point uses nine.
            If _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses. _
                            GridCoordSystemObliqueMercatorLineType.Azimuth Then
                rdobtnSPCSOblMercAzi.Checked = True
                pnlSPCSLambertConformal.Visible = False
                pnlSPCSTransMerc.Visible = False
                pnlSPCSObMercAzi.Visible = True
                pnlSPCSObliqueMercPoint.Visible = False
                pnlSPCSPolyconic.Visible = False

                ' Azimuth layout: zone, scale at centre line, azimuth angle, longitude of the
                ' azimuth measure point, projection-origin latitude, false easting, false
                ' northing.
                If _Encoding.GridCoordSystem.SystemDefinitionValues.Count <> 7 Then
                    _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
                    For l As Integer = 1 To 7
                        _Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
                    Next
                End If

                txtbxSPCSObMercAziZoneID.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(0)
                txtbxSPCSObMercAziScaleAtCL.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(1)
                txtbxSPCSObMercAziAziAngle.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(2)
                txtbxSPCSObMercAziAziMeasurePointLong.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(3)
                txtbxSPCSObMercAziLatPO.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(4)
                txtbxSPCSObMercAziFalseEasting.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(5)
                txtbxSPCSObMercAziFalseNorthing.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(6)

            ElseIf _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = FGDCMetadata.SpatialReferenceClasses. _
                            GridCoordSystemObliqueMercatorLineType.Point Then
                ' Point layout: two oblique line points plus zone, centre-line scale,
                ' projection-origin latitude and false easting and northing, for nine slots in
                ' all.
                rdobtnSPCSObMercPoint.Checked = True
                pnlSPCSLambertConformal.Visible = False
                pnlSPCSTransMerc.Visible = False
                pnlSPCSObMercAzi.Visible = False
                pnlSPCSObliqueMercPoint.Visible = True
                pnlSPCSPolyconic.Visible = False

                ' A seven-slot list left over from the azimuth layout fails this check. It is
                ' replaced by nine empty strings, so slots 7 and 8 exist before they are read.
                If _Encoding.GridCoordSystem.SystemDefinitionValues.Count <> 9 Then
                    _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
                    For l As Integer = 1 To 9
                        _Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
                    Next
                End If

                txtbxSPCSOMPointZoneID.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(0)
                txtbxSPCSOMPointScaleCL.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(1)
                txtbxSPCSOMPointObLat1.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(2)
                ' The point fields are not read in slot order. Slot 4 feeds the first point's
                ' longitude and slot 3 feeds the second point's latitude, so slots 2 to 5 map to
                ' Lat1, Lat2, Lon1, Lon2. Any code that writes these slots must use the same
                ' mapping.
                txtbxSPCSOMPointObLon1.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(4)
                txtbxSPCSOMPointObLat2.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(3)
                txtbxSPCSOMPointObLon2.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(5)
                txtbxSPCSOMPointLatOfProjOrig.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(6)
                txtbxSPCSOMPointFalseEasting.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(7)
                txtbxSPCSOMPointFalseNorthing.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(8)
            Else
                ' Any other line type gets the point layout on screen. Unlike the state plane
                ' fallback further down, this branch leaves GridSystemObliqueMercatorLineType
                ' unchanged in the model.
                rdobtnSPCSObMercPoint.Checked = True
                pnlSPCSLambertConformal.Visible = False
                pnlSPCSTransMerc.Visible = False
                pnlSPCSObMercAzi.Visible = False
                pnlSPCSObliqueMercPoint.Visible = True
                pnlSPCSPolyconic.Visible = False

                ' Same nine-slot sizing as the point branch, because the point text boxes below
                ' read up to Item(8).
                If _Encoding.GridCoordSystem.SystemDefinitionValues.Count <> 9 Then
                    _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
                    For l As Integer = 1 To 9
                        _Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
                    Next
                End If

                txtbxSPCSOMPointZoneID.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(0)
                txtbxSPCSOMPointScaleCL.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(1)
                txtbxSPCSOMPointObLat1.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(2)
                txtbxSPCSOMPointObLon1.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(4)
                txtbxSPCSOMPointObLat2.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(3)
                txtbxSPCSOMPointObLon2.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(5)
                txtbxSPCSOMPointLatOfProjOrig.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(6)
                txtbxSPCSOMPointFalseEasting.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(7)
                txtbxSPCSOMPointFalseNorthing.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(8)
            End If
        ElseIf _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses. _
                                            GridCoordSystemStatePlaneType.PolyConic Then

            ' Polyconic uses five slots: zone, projection-origin latitude, central meridian
            ' longitude, false easting, false northing.
            rdobtnSPCSPolyconic.Checked = True
            pnlSPCSLambertConformal.Visible = False
            pnlSPCSTransMerc.Visible = False
            pnlSPCSObMercAzi.Visible = False
            pnlSPCSObliqueMercPoint.Visible = False
            pnlSPCSPolyconic.Visible = True

            ' Five slots are needed here; a list of any other length, for example the seven
            ' Lambert slots, is replaced by five empty strings.
            If _Encoding.GridCoordSystem.SystemDefinitionValues.Count <> 5 Then
                _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
                For l As Integer = 1 To 5
                    _Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
                Next
            End If

            ' Slot order here puts the latitude of projection origin before the central meridian,
            ' the reverse of the Lambert order.
            txtbxSPCSPolyconZoneID.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(0)
            txtbxSPCSPolyconLatPO.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(1)
            txtbxSPCSPolyconLongCM.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(2)
            txtbxSPCSPolyconFalseEasting.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(3)
            txtbxSPCSPolyconFalseNorthing.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(4)

        ElseIf _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses. _
                                            GridCoordSystemStatePlaneType.TransverseMercator Then

            ' Transverse Mercator uses six slots: zone, scale factor at central meridian, central
            ' meridian longitude, projection-origin latitude, false easting, false northing.
            rdobtnSPCSTransMerc.Checked = True
            pnlSPCSLambertConformal.Visible = False
            pnlSPCSTransMerc.Visible = True
            pnlSPCSObMercAzi.Visible = False
            pnlSPCSObliqueMercPoint.Visible = False
            pnlSPCSPolyconic.Visible = False

            ' Six slots are needed here. A seven-slot Lambert list is cleared to six empty strings
            ' rather than losing only its last value.
            If _Encoding.GridCoordSystem.SystemDefinitionValues.Count <> 6 Then
                _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
                For l As Integer = 1 To 6
                    _Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
                Next
            End If

            ' Slot 1 holds the scale factor, so the central meridian sits in slot 2 here, unlike
            ' Lambert where it is slot 3.
            txtbxSPCSTransMercZoneID.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(0)
            txtbxSPCSTransMercSFCM.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(1)
            txtbxSPCSTransMercLongCM.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(2)
            txtbxSPCSTransMercLatPO.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(3)
            txtbxSPCSTransMercFalseEasting.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(4)
            txtbxSPCSTransMercFalseNorthing.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(5)
        Else
            ' An unrecognised state plane subtype is rewritten in the model as Lambert conformal
            ' conic. Later reads of GridSystemStatePlaneType therefore see Lambert even if the
            ' user changes nothing.
            _Encoding.GridCoordSystem.GridSystemStatePlaneType = FGDCMetadata.SpatialReferenceClasses. _
                                            GridCoordSystemStatePlaneType.LambertConformalConic
            rdobtnSPCSLambertConformal.Checked = True
            pnlSPCSLambertConformal.Visible = True
            pnlSPCSTransMerc.Visible = False
            pnlSPCSObMercAzi.Visible = False
            pnlSPCSObliqueMercPoint.Visible = False
            pnlSPCSPolyconic.Visible = False

            ' The same seven-slot sizing as the first Lambert branch, so a fallback load leaves
            ' the list in the Lambert shape.
            If _Encoding.GridCoordSystem.SystemDefinitionValues.Count <> 7 Then
                _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
                For l As Integer = 1 To 7
                    _Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
                Next
            End If

            txtbxSPCSLambertZoneIdentifier.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(0)
            txtbxSPCSLambertStandardParallel1.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(1)
            txtbxSPCSLambertStandardParallel2.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(2)
            txtbxSPCSLambertLongCM.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(3)
            txtbxSPCSLambertLatPO.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(4)
            txtbxSPCSLambertFalseEasting.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(5)
            txtbxSPCSLambertFalseNorthing.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(6)
        End If

    End Sub

    ''' <summary>
    ''' Loads the ARC coordinate system: one shared set of five text boxes serves both ARC subtypes.
    ''' The two middle boxes are relabelled to match the subtype instead of swapping panels.
    ''' </summary>
    Private Sub LoadARCCoordinateSystem()
        grpbxARCCoordinateSystem.Visible = True
        ' Sizing happens before the subtype check because both subtypes use five slots: zone, two
        ' subtype-dependent values, false easting, false northing.
        If _Encoding.GridCoordSystem.SystemDefinitionValues.Count <> 5 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
            For l As Integer = 1 To 5
                _Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
            Next
        End If

        ' For azimuthal equidistant, slot 1 is the central meridian longitude and slot 2 the
        ' projection-origin latitude.
        If _Encoding.GridCoordSystem.GridCoordARCCoordType = FGDCMetadata.SpatialReferenceClasses. _
                                            GridCoordSystemARCCoordType.AzimuthalEquidistant Then
            rdobtnARCAzimuthEquidist.Checked = True
            lblARCStandardParOrLongCM.Text = "Longitude of Central Meridian:"
            lblARCLongCMOrLatPrjO.Text = "Latitude of Projection Origin:"
        ElseIf _Encoding.GridCoordSystem.GridCoordARCCoordType = FGDCMetadata.SpatialReferenceClasses. _
                                            GridCoordSystemARCCoordType.Equirectangular Then
            rdobtnARCEquirectangular.Checked = True
            ' For equirectangular, slot 1 is the standard parallel and slot 2 the central meridian
            ' longitude. The same stored value therefore means something different when the ARC
            ' subtype changes.
            lblARCStandardParOrLongCM.Text = "Standard Parallel:"
            lblARCLongCMOrLatPrjO.Text = "Longitude of Central Meridian:"
        Else
            ' An unrecognised ARC subtype is stored back as equirectangular, matching the labels
            ' and radio button shown.
            _Encoding.GridCoordSystem.GridCoordARCCoordType = FGDCMetadata.SpatialReferenceClasses. _
                                            GridCoordSystemARCCoordType.Equirectangular
            rdobtnARCEquirectangular.Checked = True
            lblARCStandardParOrLongCM.Text = "Standard Parallel:"
            lblARCLongCMOrLatPrjO.Text = "Longitude of Central Meridian:"
        End If
        ' Reads are safe for any subtype because the list was forced to exactly five entries
        ' above.
        txtbxARCSystemZoneID.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(0)
        txtbxARCStandardParOrLongCM.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(1)
        txtbxARCLongCMOrLatPrjO.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(2)
        txtbxARCFalseEasting.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(3)
        txtbxARCFalseNorthing.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(4)
    End Sub

    ''' <summary>
    ''' Other grid systems keep a single free-text definition in slot 0.
    ''' </summary>
    Private Sub LoadOtherGridSystemsDefinition()
        grpbxOtherGridSystemsDefinition.Visible = True
        ' Any other count, including zero, becomes a single empty entry. Extra entries left by
        ' another layout are dropped, not kept.
        If _Encoding.GridCoordSystem.SystemDefinitionValues.Count <> 1 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
            _Encoding.GridCoordSystem.SystemDefinitionValues.Add("")
        End If

        ' Slot 0 always exists at this point because of the size check above.
        txtbxOtherGridSysDef.Text = _Encoding.GridCoordSystem.SystemDefinitionValues.Item(0)
    End Sub

    ''' <summary>
    ''' Local planar does not use SystemDefinitionValues. Its description and georeference text come
    ''' from LocalPlanarSystem properties.
    ''' </summary>
    Private Sub LoadLocalPlanar()
        grpbxLocalPlanar.Visible = True
        ' No sizing is needed here because these are plain properties, not list slots.
        txtbxLocalPlanarDesc.Text = _Encoding.LocalPlanarSystem.Description
        txtbxLocalPlanarGeorefInfo.Text = _Encoding.LocalPlanarSystem.GeoreferenceInfo
    End Sub

    ''' <summary>
    ''' Edits are made on _Encoding while the dialog is open; this handler is the step that involves
    ''' _RealEncoding.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Passes the working copy first and _RealEncoding second.
        CopyEncoding(_Encoding, _RealEncoding)
    End Sub

    ''' <summary>
    ''' Compares the name of the encoding currently held with the combo text, so picking the type
    ''' already loaded keeps the entered values.
    ''' </summary>
    Private Sub cmbxEncodingType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxEncodingType.SelectedIndexChanged
        ' Grid and map projection encodings are named by their SystemName, local planar by the
        ' fixed text "Local Planar", and anything else by an empty string. For example, a local
        ' planar encoding with "Local Planar" selected gives no change.
        Dim strEncodingType As String = ""
        If _Encoding.SystemType = FGDCMetadata.SpatialReferenceClasses.PlanarSystemType.GridCoordinateSystem Then
            strEncodingType = _Encoding.GridCoordSystem.SystemName
        ElseIf _Encoding.SystemType = FGDCMetadata.SpatialReferenceClasses.PlanarSystemType.LocalPlanarSystem Then
            strEncodingType = "Local Planar"
        ElseIf _Encoding.SystemType = FGDCMetadata.SpatialReferenceClasses.PlanarSystemType.MapProjection Then
            strEncodingType = _Encoding.MapProjection.SystemName
        Else
            strEncodingType = ""
        End If

        ' Only a real change of type discards the current encoding: ResetEncodingType runs first,
        ' then LoadEncodingData builds the chosen type by its combo text.
        If strEncodingType <> cmbxEncodingType.Text Then
            'set our encoding to nothing
            ResetEncodingType()

            'load everything for the specific type selected
            LoadEncodingData(cmbxEncodingType.Text)
            ' A type switch counts as an edit even before any field is typed.
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Map projection edit handlers: each one writes one text box into one fixed slot of
    ''' MapProjection.SystemDefinitionValues. Albers uses six slots: two standard parallels, central
    ''' meridian longitude, projection-origin latitude, false easting, false northing.
    ''' </summary>
    Private Sub txtbxAlbersConStandardParallel1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAlbersConStandardParallel1.TextChanged
        ' The type test stops a box from writing into a list shaped for another projection. The
        ' count test keeps the slot index in range. VB And evaluates both operands, which reads
        ' Count even when the type test fails.
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            AlbersConicalEqualArea And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then

            ' For example, with an Albers list of six entries, typing 29.5 here stores "29.5" in
            ' slot 0. With any other count the text stays only in the box.
            _Encoding.MapProjection.SystemDefinitionValues.Item(0) = txtbxAlbersConStandardParallel1.Text
            ' Set only when the write happens, so edits rejected by the guard do not mark the
            ' dialog changed.
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Albers second standard parallel, slot 1, under the same type and six-slot guard.
    ''' </summary>
    Private Sub txtbxAlbersConStandardParallel2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAlbersConStandardParallel2.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            AlbersConicalEqualArea And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(1) = txtbxAlbersConStandardParallel2.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Albers central meridian longitude, slot 2.
    ''' </summary>
    Private Sub txtbxAlbersConLongCM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAlbersConLongCM.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            AlbersConicalEqualArea And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(2) = txtbxAlbersConLongCM.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Albers projection-origin latitude, slot 3.
    ''' </summary>
    Private Sub txtbxAlbersConLatPO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAlbersConLatPO.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            AlbersConicalEqualArea And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(3) = txtbxAlbersConLatPO.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Albers false easting, slot 4.
    ''' </summary>
    Private Sub txtbxAlbersConFalseEasting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAlbersConFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            AlbersConicalEqualArea And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(4) = txtbxAlbersConFalseEasting.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Albers false northing, slot 5, the last of the six slots the guard requires.
    ''' </summary>
    Private Sub txtbxAlbersConFalseNorthing_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAlbersConFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            AlbersConicalEqualArea And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(5) = txtbxAlbersConFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Azimuthal equidistant projection uses four slots: central meridian longitude,
    ''' projection-origin latitude, false easting, false northing.
    ''' </summary>
    Private Sub txtbxAziEquidistLongCM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAziEquidistLongCM.TextChanged
        ' The slot count is four here, so a six-slot list left from another projection is never
        ' written by these handlers.
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            AzimuthalEquidistant And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(0) = txtbxAziEquidistLongCM.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Azimuthal equidistant projection-origin latitude, slot 1.
    ''' </summary>
    Private Sub txtbxAziEquidistLatPO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAziEquidistLatPO.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            AzimuthalEquidistant And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(1) = txtbxAziEquidistLatPO.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Azimuthal equidistant false easting, slot 2.
    ''' </summary>
    Private Sub txtbxAziEquidistFalseEasting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAziEquidistFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            AzimuthalEquidistant And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(2) = txtbxAziEquidistFalseEasting.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Azimuthal equidistant false northing, slot 3, the last of its four slots.
    ''' </summary>
    Private Sub txtbxAziEquidistFalseNorthing_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxAziEquidistFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            AzimuthalEquidistant And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(3) = txtbxAziEquidistFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Equidistant conic shares the Albers slot layout: two standard parallels, central meridian
    ''' longitude, projection-origin latitude, false easting, false northing. The type test alone
    ''' keeps these boxes apart from the Albers boxes, since both require six slots.
    ''' </summary>
    Private Sub txtbxEquidistConStandardParallel1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEquidistConStandardParallel1.TextChanged
        ' A six-slot Albers list passes the count test, so the projection type check is what
        ' prevents these boxes from overwriting Albers values.
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            EquidistantConic And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(0) = txtbxEquidistConStandardParallel1.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Equidistant conic second standard parallel, slot 1.
    ''' </summary>
    Private Sub txtbxEquidistConStandardParallel2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEquidistConStandardParallel2.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            EquidistantConic And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(1) = txtbxEquidistConStandardParallel2.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Equidistant conic central meridian longitude, slot 2.
    ''' </summary>
    Private Sub txtbxEquidistConLongCM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEquidistConLongCM.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            EquidistantConic And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(2) = txtbxEquidistConLongCM.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Equidistant conic projection-origin latitude, slot 3.
    ''' </summary>
    Private Sub txtbxEquidistConLatPO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEquidistConLatPO.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            EquidistantConic And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(3) = txtbxEquidistConLatPO.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Equidistant conic false easting, slot 4.
    ''' </summary>
    Private Sub txtbxEquidistConFalseEasting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEquidistConFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            EquidistantConic And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(4) = txtbxEquidistConFalseEasting.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Equidistant conic false northing, slot 5.
    ''' </summary>
    Private Sub txtbxEquidistConFalseNorthing_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEquidistConFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            EquidistantConic And _Encoding.MapProjection.SystemDefinitionValues.Count = 6 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(5) = txtbxEquidistConFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Equirectangular uses four slots: standard parallel, central meridian longitude, false
    ''' easting, false northing.
    ''' </summary>
    Private Sub txtbxEquirectStandardParallel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEquirectStandardParallel.TextChanged
        ' Same four-slot count as azimuthal equidistant, so the type test is what separates these
        ' two projections' boxes.
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            Equirectangular And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(0) = txtbxEquirectStandardParallel.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Equirectangular central meridian longitude, slot 1.
    ''' </summary>
    Private Sub txtbxEquirectLongCM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEquirectLongCM.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            Equirectangular And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(1) = txtbxEquirectLongCM.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Equirectangular false easting, slot 2.
    ''' </summary>
    Private Sub txtbxEquirectFalseEasting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEquirectFalseEasting.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            Equirectangular And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(2) = txtbxEquirectFalseEasting.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Equirectangular false northing, slot 3.
    ''' </summary>
    Private Sub txtbxEquirectFalseNorthing_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxEquirectFalseNorthing.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            Equirectangular And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(3) = txtbxEquirectFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' The general vertical near-sided perspective projection needs exactly five slots, with the
    ''' perspective height in slot 0.
    ''' </summary>
    Private Sub txtbxVerticalNearPerspectiveHeight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxVerticalNearPerspectiveHeight.TextChanged
        ' Writes happen only for this projection type with a five-entry list; otherwise the typed
        ' value is not stored.
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            GeneralVerticalNearsidedPerspective And _Encoding.MapProjection.SystemDefinitionValues.Count = 5 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(0) = txtbxVerticalNearPerspectiveHeight.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the text of txtbxVerticalNearPerspectiveLongPC into slot 1 under the same five-slot
    ''' guard.
    ''' </summary>
    Private Sub txtbxVerticalNearPerspectiveLongPC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxVerticalNearPerspectiveLongPC.TextChanged
        If _Encoding.MapProjection.MapProjectionType = FGDCMetadata.SpatialReferenceClasses.MapProjectionSystemType. _
            GeneralVerticalNearsidedPerspective And _Encoding.MapProjection.SystemDefinitionValues.Count = 5 Then

            _Encoding.MapProjection.SystemDefinitionValues.Item(1) = txtbxVerticalNearPerspectiveLongPC.Text
            _HasChanged = True
        End If
    End Sub

#End Region
End Class
