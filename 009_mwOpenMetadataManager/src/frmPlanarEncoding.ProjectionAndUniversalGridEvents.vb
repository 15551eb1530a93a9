' Copies text typed into the projection and grid-coordinate boxes into numbered positions of the
' SystemDefinitionValues lists held by the shared _Encoding object, and sets _HasChanged after
' each accepted write. Before writing, every text handler checks two things: that the active
' projection or grid type matches the box, and that the list has exactly the size that type uses.
' An edit to a box for an inactive system, or to a list of the wrong length, is therefore ignored.
' The UPS and State Plane radio handlers switch the subtype, empty the grid list and call
' LoadUniversalPolarStereographic or LoadStatePlaneCoordinateSystem. Until the list is back to the
' expected size, the text handlers for that grid cannot write.
Imports mwOpenMetadataManager.FGDCMetadata
Imports mwOpenMetadataManager.FGDCMetadata.SpatialReferenceClasses
Imports MapWinGIS
Partial Public Class frmPlanarEncoding
    Inherits System.Windows.Forms.Form

#Region "Map Projection Controls"
    ''' <summary>
    ''' Writes the polar stereographic false easting into slot 2 of a four-entry list. VB's And
    ''' evaluates both operands, so the Count is read even when the projection type does not match.
    ''' If the type is not PolarStereographic, or the list is not exactly four long, the keystroke
    ''' leaves both the encoding and _HasChanged untouched.
    ''' </summary>
    Private Sub txtbxPolardStereoFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPolardStereoFalseEasting.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.PolarStereographic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            ' The box's Text is assigned as it stands, with no parsing or range check here. An
            ' empty box therefore stores an empty entry in slot 2 rather than removing it.
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxPolardStereoFalseEasting.Text
            ' The flag is raised only inside the guard, so typing into a panel for an inactive
            ' projection never marks the form as changed. TextChanged also fires when code assigns
            ' Text, so a programmatic fill that passes the guard sets the flag too.
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the last of the four polar stereographic slots. It is paired with the false easting
    ''' handler above, which uses slot 2.
    ''' </summary>
    Private Sub txtbxPolardStereoFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPolardStereoFalseNorthing.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.PolarStereographic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            ' Index 3 is fixed by position, not looked up by name. Reordering the list elsewhere
            ' would silently send this value into a different parameter.
            _Encoding.MapProjection.SystemDefinitionValues(3) = txtbxPolardStereoFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Polyconic uses all four slots, in this order: the txtbxPolyconLongCM text goes to 0, LatPO
    ''' to 1, false easting to 2 and false northing to 3. For example, typing -96 here while
    ''' Polyconic is active and the list holds four entries makes slot 0 hold "-96".
    ''' </summary>
    Private Sub txtbxPolyconLongCM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPolyconLongCM.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Polyconic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            ' Slot 0 is overwritten on every keystroke. Entering 96 therefore passes through "9"
            ' and then "96", and the list always holds the box's current text.
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxPolyconLongCM.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Latitude of the polyconic projection origin goes into slot 1. It shares the
    ''' Polyconic-and-Count-4 guard with its three neighbours.
    ''' </summary>
    Private Sub txtbxPolyconLatPO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPolyconLatPO.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Polyconic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxPolyconLatPO.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Polyconic false easting sits at slot 2, the same position polar stereographic uses for its
    ''' false easting.
    ''' </summary>
    Private Sub txtbxPolyconFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPolyconFalseEasting.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Polyconic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxPolyconFalseEasting.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Completes the polyconic layout with the false northing in slot 3.
    ''' </summary>
    Private Sub txtbxPolyconFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPolyconFalseNorthing.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Polyconic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(3) = txtbxPolyconFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' The Handles clause binds this to txtbxRobinLongPC even though the method name says LongCM.
    ''' Only the Handles clause decides which box fires it. Robinson uses a three-entry list, so it
    ''' has no latitude entry and the later values move down one index.
    ''' </summary>
    Private Sub txtbxRobinLongCM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxRobinLongPC.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Robinson And _Encoding.MapProjection.SystemDefinitionValues.Count = 3 Then
            ' With three slots, the Robinson longitude takes index 0. A Robinson list of any other
            ' length makes the guard reject the write.
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxRobinLongPC.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' The Robinson false easting is at index 1, not 2 as in the four-slot projections, because
    ''' Robinson has no latitude entry.
    ''' </summary>
    Private Sub txtbxRobinFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxRobinFalseEasting.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Robinson And _Encoding.MapProjection.SystemDefinitionValues.Count = 3 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxRobinFalseEasting.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' The box is named txtbxRobinFalseNothing, and that name is used unchanged in both the Handles
    ''' clause and the read. The value goes to the final Robinson slot, index 2.
    ''' </summary>
    Private Sub txtbxRobinFalseNothing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxRobinFalseNothing.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Robinson And _Encoding.MapProjection.SystemDefinitionValues.Count = 3 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxRobinFalseNothing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Sinusoidal follows the same three-slot layout as Robinson: longitude at 0, false easting at
    ''' 1, false northing at 2. If the type says Sinusoidal but the list holds, say, four entries,
    ''' the edit is dropped with no message.
    ''' </summary>
    Private Sub txtbxSinuLongCM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSinuLongCM.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Sinusoidal And _Encoding.MapProjection.SystemDefinitionValues.Count = 3 Then
            ' Writes the sinusoidal central meridian text into slot 0 unchanged.
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxSinuLongCM.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Sinusoidal false easting goes to index 1 of the three-entry list.
    ''' </summary>
    Private Sub txtbxSinuFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSinuFalseEasting.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Sinusoidal And _Encoding.MapProjection.SystemDefinitionValues.Count = 3 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxSinuFalseEasting.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Sinusoidal false northing goes to index 2, the last valid index when Count is 3.
    ''' </summary>
    Private Sub txtbxSinuFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSinuFalseNorthing.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Sinusoidal And _Encoding.MapProjection.SystemDefinitionValues.Count = 3 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxSinuFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Space oblique Mercator (Landsat) uses four slots: the satellite number text at 0, the path
    ''' number at 1, then false easting and false northing at 2 and 3.
    ''' </summary>
    Private Sub txtbxSpaceObliqueLandsatNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSpaceObliqueLandsatNum.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.SpaceObliqueMercatorLandsat And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            ' The Landsat number is stored as text like every other value here. Nothing in this
            ' handler confirms it is an integer.
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxSpaceObliqueLandsatNum.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' The path number goes into slot 1 under the same Landsat-type and Count-4 guard.
    ''' </summary>
    Private Sub txtbxSpaceObliquePathNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSpaceObliquePathNum.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.SpaceObliqueMercatorLandsat And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxSpaceObliquePathNum.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Slot 2 holds the false easting, matching the four-slot projections above.
    ''' </summary>
    Private Sub txtbxSpaceObliqueFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSpaceObliqueFalseEasting.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.SpaceObliqueMercatorLandsat And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxSpaceObliqueFalseEasting.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Slot 3 closes the Landsat list with the false northing.
    ''' </summary>
    Private Sub txtbxSpaceObliqueFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSpaceObliqueFalseNorthing.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.SpaceObliqueMercatorLandsat And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(3) = txtbxSpaceObliqueFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Stereographic uses four slots like polyconic, but the first two come from the
    ''' projection-centre boxes: LongPC at 0 and LatPC at 1.
    ''' </summary>
    Private Sub txtbxStereoLongPC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxStereoLongPC.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Stereographic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxStereoLongPC.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' The latitude of the projection centre goes to index 1.
    ''' </summary>
    Private Sub txtbxStereoLatPC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxStereoLatPC.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Stereographic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxStereoLatPC.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Stereographic false easting is at index 2.
    ''' </summary>
    Private Sub txtbxStereoFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxStereoFalseEasting.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Stereographic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxStereoFalseEasting.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Stereographic false northing is at index 3, the last slot when Count is 4.
    ''' </summary>
    Private Sub txtbxStereoFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxStereoFalseNorthing.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Stereographic And _Encoding.MapProjection.SystemDefinitionValues.Count = 4 Then
            _Encoding.MapProjection.SystemDefinitionValues(3) = txtbxStereoFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Transverse Mercator has the longest projection list handled here, five slots: scale factor
    ''' 0, longitude 1, latitude 2, false easting 3, false northing 4. Compared with polyconic,
    ''' every shared parameter sits one index higher because the scale factor takes slot 0.
    ''' </summary>
    Private Sub txtbxTransMercScaleFCM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxTransMercScaleFCM.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.TransverseMercator And _Encoding.MapProjection.SystemDefinitionValues.Count = 5 Then
            ' The scale factor text is stored raw. A value such as 0.9996 is kept exactly as
            ' typed, including any locale-specific decimal separator.
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxTransMercScaleFCM.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Longitude of the central meridian goes to slot 1, one place later than in polyconic.
    ''' </summary>
    Private Sub txtbxTransMercLongCM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxTransMercLongCM.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.TransverseMercator And _Encoding.MapProjection.SystemDefinitionValues.Count = 5 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxTransMercLongCM.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Latitude of the projection origin goes to slot 2.
    ''' </summary>
    Private Sub txtbxTransMercLatPO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxTransMercLatPO.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.TransverseMercator And _Encoding.MapProjection.SystemDefinitionValues.Count = 5 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxTransMercLatPO.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' False easting goes to slot 3 of the five-entry list.
    ''' </summary>
    Private Sub txtbxTransMercFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxTransMercFalseEasting.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.TransverseMercator And _Encoding.MapProjection.SystemDefinitionValues.Count = 5 Then
            _Encoding.MapProjection.SystemDefinitionValues(3) = txtbxTransMercFalseEasting.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' False northing goes to index 4, the last valid index when Count is 5.
    ''' </summary>
    Private Sub txtbxTransMercFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxTransMercFalseNorthing.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.TransverseMercator And _Encoding.MapProjection.SystemDefinitionValues.Count = 5 Then
            _Encoding.MapProjection.SystemDefinitionValues(4) = txtbxTransMercFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Van der Grinten uses three slots, like Robinson and sinusoidal. This box's text goes to
    ''' index 0.
    ''' </summary>
    Private Sub txtbxVanDerGrintenFalseLongCM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxVanDerGrintenFalseLongCM.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.VanDerGrinten And _Encoding.MapProjection.SystemDefinitionValues.Count = 3 Then
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxVanDerGrintenFalseLongCM.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' False easting goes to index 1 of the three-entry list.
    ''' </summary>
    Private Sub txtbxVanDerGrintenFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxVanDerGrintenFalseEasting.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.VanDerGrinten And _Encoding.MapProjection.SystemDefinitionValues.Count = 3 Then
            _Encoding.MapProjection.SystemDefinitionValues(1) = txtbxVanDerGrintenFalseEasting.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' False northing goes to index 2 of the three-entry list.
    ''' </summary>
    Private Sub txtbxVanDerGrintenFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxVanDerGrintenFalseNorthing.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.VanDerGrinten And _Encoding.MapProjection.SystemDefinitionValues.Count = 3 Then
            _Encoding.MapProjection.SystemDefinitionValues(2) = txtbxVanDerGrintenFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' OtherProjection keeps a single free-text definition. The guard requires exactly one entry,
    ''' and the whole box content replaces slot 0.
    ''' </summary>
    Private Sub txtbxOtherProjectionDef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxOtherProjectionDef.TextChanged
        'load the data
        If _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.OtherProjection And _Encoding.MapProjection.SystemDefinitionValues.Count = 1 Then
            _Encoding.MapProjection.SystemDefinitionValues(0) = txtbxOtherProjectionDef.Text
            _HasChanged = True
        End If
    End Sub
#End Region

#Region "Grid Coordinate System Controls"
    ''' <summary>
    ''' The grid handlers test _Encoding.GridCoordSystem rather than MapProjection. Grid values
    ''' therefore go to a separate SystemDefinitionValues list with its own size rules. UTM uses six
    ''' slots: zone 0, scale 1, longitude 2, latitude 3, false easting 4, false northing 5.
    ''' </summary>
    Private Sub txtbxUTMZoneID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxUTMZoneID.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalTransverseMercator And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 6 Then
            ' The zone identifier is stored as typed. No range or format check is made before
            ' writing slot 0.
            _Encoding.GridCoordSystem.SystemDefinitionValues(0) = txtbxUTMZoneID.Text
            _HasChanged = True
        End If
    End Sub

    Private Sub txtbxUTMScaleCM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxUTMScaleCM.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalTransverseMercator And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 6 Then
            ' The UTM scale factor goes to slot 1, so every later UTM value sits one index above
            ' its transverse Mercator counterpart's grid position.
            _Encoding.GridCoordSystem.SystemDefinitionValues(1) = txtbxUTMScaleCM.Text
            _HasChanged = True
        End If
    End Sub

    Private Sub txtbxUTMLongCM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxUTMLongCM.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalTransverseMercator And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 6 Then
            ' Longitude of the central meridian goes to slot 2.
            _Encoding.GridCoordSystem.SystemDefinitionValues(2) = txtbxUTMLongCM.Text
            _HasChanged = True
        End If
    End Sub

    Private Sub txtbxUTMLatPO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxUTMLatPO.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalTransverseMercator And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 6 Then
            ' Latitude of the projection origin goes to slot 3.
            _Encoding.GridCoordSystem.SystemDefinitionValues(3) = txtbxUTMLatPO.Text
            _HasChanged = True
        End If
    End Sub

    Private Sub txtbxUTMFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxUTMFalseEasting.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalTransverseMercator And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 6 Then
            ' False easting goes to slot 4.
            _Encoding.GridCoordSystem.SystemDefinitionValues(4) = txtbxUTMFalseEasting.Text
            _HasChanged = True
        End If
    End Sub

    Private Sub txtbxUTMFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxUTMFalseNorthing.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalTransverseMercator And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 6 Then
            ' False northing goes to index 5, the last valid index when Count is 6.
            _Encoding.GridCoordSystem.SystemDefinitionValues(5) = txtbxUTMFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Switches the UPS subtype to scale factor at the projection origin. It acts only when the
    ''' grid is UPS and the subtype actually differs, so clicking the already-selected button keeps
    ''' the entered values. MouseClick is not raised when the button is chosen with the keyboard, so
    ''' keyboard selection does not reach this code.
    ''' </summary>
    Private Sub rdobtnUPSScalePO_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnUPSScalePO.MouseClick
        ' AndAlso short-circuits, so GridCoordUPSType is read only when the grid type is UPS.
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalPolarStereographic AndAlso _Encoding.GridCoordSystem.GridCoordUPSType <> GridCoordSystemUPSType.ScaleFactorAtProjectionOrigin Then
            _Encoding.GridCoordSystem.GridCoordUPSType = GridCoordSystemUPSType.ScaleFactorAtProjectionOrigin
            ' Clearing discards every UPS value, not only the one whose meaning changes. For
            ' example, a zone ID typed before switching subtype is lost.
            _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
            ' While the list is empty, the Count = 5 guard blocks all UPS text handlers. They can
            ' write again only once the list holds five entries.
            Call LoadUniversalPolarStereographic()
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above for the standard-parallel subtype. It follows the same order:
    ''' set the subtype, clear, reload, then flag the change.
    ''' </summary>
    Private Sub rdobtnUPSStandardParallel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnUPSStandardParallel.MouseClick
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalPolarStereographic AndAlso _Encoding.GridCoordSystem.GridCoordUPSType <> GridCoordSystemUPSType.StandardParallel Then
            _Encoding.GridCoordSystem.GridCoordUPSType = GridCoordSystemUPSType.StandardParallel
            _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
            Call LoadUniversalPolarStereographic()
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' The UPS list has five slots for both subtypes. The zone goes to 0, the pole longitude to 1,
    ''' the shared parallel-or-scale value to 2, and false easting and northing to 3 and 4.
    ''' </summary>
    Private Sub txtbxUPSZoneID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxUPSZoneID.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalPolarStereographic And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(0) = txtbxUPSZoneID.Text
            _HasChanged = True
        End If
    End Sub

    Private Sub txtbxUPSStraightVertLongPole_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxUPSStraightVertLongPole.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalPolarStereographic And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            ' The straight-vertical-longitude-from-pole text goes to slot 1.
            _Encoding.GridCoordSystem.SystemDefinitionValues(1) = txtbxUPSStraightVertLongPole.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' A single box feeds slot 2 whatever the UPS subtype. Only GridCoordUPSType, set by the radio
    ''' handlers, tells whether the stored text is a scale factor or a standard parallel.
    ''' </summary>
    Private Sub txtbxUPSStandardParallelOrScalePO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxUPSStandardParallelOrScalePO.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalPolarStereographic And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(2) = txtbxUPSStandardParallelOrScalePO.Text
            _HasChanged = True
        End If
    End Sub

    Private Sub txtbxUPSFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxUPSFalseEasting.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalPolarStereographic And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            ' False easting goes to slot 3.
            _Encoding.GridCoordSystem.SystemDefinitionValues(3) = txtbxUPSFalseEasting.Text
            _HasChanged = True
        End If
    End Sub

    Private Sub txtbxUPSFalseNorthing_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxUPSFalseNorthing.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalPolarStereographic And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 5 Then
            ' False northing goes to index 4, the last valid index when Count is 5.
            _Encoding.GridCoordSystem.SystemDefinitionValues(4) = txtbxUPSFalseNorthing.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' The State Plane radio buttons follow the UPS pattern using GridSystemStatePlaneType. A click
    ''' on the current subtype does nothing; any other subtype clears the grid list and rebuilds it
    ''' through LoadStatePlaneCoordinateSystem.
    ''' </summary>
    Private Sub rdobtnSPCSPolyconic_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnSPCSPolyconic.MouseClick
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem AndAlso _Encoding.GridCoordSystem.GridSystemStatePlaneType <> GridCoordSystemStatePlaneType.PolyConic Then
            _Encoding.GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.PolyConic
            _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
            Call LoadStatePlaneCoordinateSystem()
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Oblique Mercator has two line variants, so the guard rebuilds if either the State Plane type
    ''' or the line type differs. For example, from ObliqueMercator with Azimuth, clicking Point
    ''' makes the first test false and the second true, so the list is rebuilt. Clicking Point again
    ''' makes both tests false, and nothing happens.
    ''' </summary>
    Private Sub rdobtnSPCSObMercPoint_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnSPCSObMercPoint.MouseClick
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem AndAlso (_Encoding.GridCoordSystem.GridSystemStatePlaneType <> GridCoordSystemStatePlaneType.ObliqueMercator OrElse _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType <> GridCoordSystemObliqueMercatorLineType.Point) Then
            _Encoding.GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.ObliqueMercator
            ' Both properties are set before the reload call, so the combined state is complete
            ' when LoadStatePlaneCoordinateSystem runs.
            _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = GridCoordSystemObliqueMercatorLineType.Point
            _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
            Call LoadStatePlaneCoordinateSystem()
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' The azimuth counterpart of the Point handler. It uses the same OrElse guard, so switching
    ''' between the two line types rebuilds even though the State Plane type stays ObliqueMercator.
    ''' </summary>
    Private Sub rdobtnSPCSOblMercAzi_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnSPCSOblMercAzi.MouseClick
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem AndAlso (_Encoding.GridCoordSystem.GridSystemStatePlaneType <> GridCoordSystemStatePlaneType.ObliqueMercator OrElse _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType <> GridCoordSystemObliqueMercatorLineType.Azimuth) Then
            _Encoding.GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.ObliqueMercator
            _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = GridCoordSystemObliqueMercatorLineType.Azimuth
            _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
            Call LoadStatePlaneCoordinateSystem()
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Only the State Plane type is compared here. GridSystemObliqueMercatorLineType keeps whatever
    ''' value it had before the switch.
    ''' </summary>
    Private Sub rdobtnSPCSTransMerc_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnSPCSTransMerc.MouseClick
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem AndAlso _Encoding.GridCoordSystem.GridSystemStatePlaneType <> GridCoordSystemStatePlaneType.TransverseMercator Then
            _Encoding.GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.TransverseMercator
            _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
            Call LoadStatePlaneCoordinateSystem()
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Selecting Lambert conformal conic clears the list. The Lambert text handlers below then stay
    ''' inactive until the list again holds seven entries.
    ''' </summary>
    Private Sub rdobtnSPCSLambertConformal_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdobtnSPCSLambertConformal.MouseClick
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem AndAlso _Encoding.GridCoordSystem.GridSystemStatePlaneType <> GridCoordSystemStatePlaneType.LambertConformalConic Then
            _Encoding.GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.LambertConformalConic
            _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()
            Call LoadStatePlaneCoordinateSystem()
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' The Lambert handlers add a subtype test to the grid-type and count tests. Every State Plane
    ''' subtype shares one SystemDefinitionValues list, so this test stops a Lambert box from
    ''' writing into a list built for another subtype, even one that also holds seven entries.
    ''' </summary>
    Private Sub txtbxSPCSLambertZoneIdentifier_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSPCSLambertZoneIdentifier.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem And _Encoding.GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.LambertConformalConic And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            ' The zone identifier text goes to slot 0 of the seven-entry Lambert list.
            _Encoding.GridCoordSystem.SystemDefinitionValues(0) = txtbxSPCSLambertZoneIdentifier.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' The method name says ScaleAtCL1, but the Handles clause binds it to
    ''' txtbxSPCSLambertStandardParallel1, and that box's text fills slot 1.
    ''' </summary>
    Private Sub txtbxSPCSLambertScaleAtCL1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSPCSLambertStandardParallel1.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem And _Encoding.GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.LambertConformalConic And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(1) = txtbxSPCSLambertStandardParallel1.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Likewise bound to txtbxSPCSLambertStandardParallel2. Its text goes to slot 2, directly after
    ''' the first parallel.
    ''' </summary>
    Private Sub txtbxSPCSLambertScaleAtCL2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSPCSLambertStandardParallel2.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem And _Encoding.GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.LambertConformalConic And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(2) = txtbxSPCSLambertStandardParallel2.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Longitude of the central meridian goes to slot 3 of the Lambert list.
    ''' </summary>
    Private Sub txtbxSPCSLambertLongCM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSPCSLambertLongCM.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem And _Encoding.GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.LambertConformalConic And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(3) = txtbxSPCSLambertLongCM.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Latitude of the projection origin goes to slot 4.
    ''' </summary>
    Private Sub txtbxSPCSLambertLatPO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSPCSLambertLatPO.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem And _Encoding.GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.LambertConformalConic And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(4) = txtbxSPCSLambertLatPO.Text
            _HasChanged = True
        End If
    End Sub

    ''' <summary>
    ''' False easting goes to slot 5 under the same three-part guard.
    ''' </summary>
    Private Sub txtbxSPCSLambertFalseEasting_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSPCSLambertFalseEasting.TextChanged
        'load the data
        If _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem And _Encoding.GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.LambertConformalConic And _Encoding.GridCoordSystem.SystemDefinitionValues.Count = 7 Then
            _Encoding.GridCoordSystem.SystemDefinitionValues(5) = txtbxSPCSLambertFalseEasting.Text
            _HasChanged = True
        End If
    End Sub
#End Region

End Class
