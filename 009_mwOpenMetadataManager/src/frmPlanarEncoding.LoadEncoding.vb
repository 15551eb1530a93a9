' Moves planar coordinate encoding settings between the form's PlanarSystem object `_Encoding` and
' its controls. LoadEncoding chooses the combo text from SystemType and the stored system name,
' then hands that text to LoadEncodingData. LoadEncodingData hides every group box and shows only
' the one matching the name, using per-projection loaders that fix the length of
' SystemDefinitionValues before filling text boxes from it. ResetEncodingType goes the other way:
' it wipes the definition lists and local planar text, then turns the combo's current index and
' text into SystemType and subtype enums. CopyEncoding copies every field between two PlanarSystem
' instances, rebuilding list contents in place.
Option Strict On

Imports mwOpenMetadataManager.FGDCMetadata.SpatialReferenceClasses

Partial Public Class frmPlanarEncoding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies scalar fields one by one, and replaces each output list's contents by clearing it and
    ''' adding the source items in index order, so the output ends with the same counts and order in
    ''' its own list objects. If both arguments are the same object, each Clear empties the shared
    ''' list and the loop that follows adds nothing back.
    ''' </summary>
    Private Sub CopyEncoding(ByRef EncodingSource As PlanarSystem, ByRef EncodingOutput As PlanarSystem)
        EncodingOutput.SystemType = EncodingSource.SystemType

        EncodingOutput.PlanarCoordinateInfo.EncodingType = EncodingSource.PlanarCoordinateInfo.EncodingType
        EncodingOutput.PlanarCoordinateInfo.EncodingMethod = EncodingSource.PlanarCoordinateInfo.EncodingMethod
        EncodingOutput.PlanarCoordinateInfo.DistanceUnits = EncodingSource.PlanarCoordinateInfo.DistanceUnits

        EncodingOutput.PlanarCoordinateInfo.CoordinateRepresentation.AbscissaResolution = EncodingSource.PlanarCoordinateInfo.CoordinateRepresentation.AbscissaResolution
        EncodingOutput.PlanarCoordinateInfo.CoordinateRepresentation.OrdinateResolution = EncodingSource.PlanarCoordinateInfo.CoordinateRepresentation.OrdinateResolution

        EncodingOutput.PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceDirection = EncodingSource.PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceDirection
        EncodingOutput.PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceMeridian = EncodingSource.PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceMeridian
        EncodingOutput.PlanarCoordinateInfo.DistanceBearingRepresentation.BearingResolution = EncodingSource.PlanarCoordinateInfo.DistanceBearingRepresentation.BearingResolution
        EncodingOutput.PlanarCoordinateInfo.DistanceBearingRepresentation.BearingUnits = EncodingSource.PlanarCoordinateInfo.DistanceBearingRepresentation.BearingUnits
        EncodingOutput.PlanarCoordinateInfo.DistanceBearingRepresentation.DistanceResolution = EncodingSource.PlanarCoordinateInfo.DistanceBearingRepresentation.DistanceResolution

        EncodingOutput.LocalPlanarSystem.Description = EncodingSource.LocalPlanarSystem.Description
        EncodingOutput.LocalPlanarSystem.GeoreferenceInfo = EncodingSource.LocalPlanarSystem.GeoreferenceInfo

        EncodingOutput.MapProjection.SystemName = EncodingSource.MapProjection.SystemName
        EncodingOutput.MapProjection.MapProjectionMercatorType = EncodingSource.MapProjection.MapProjectionMercatorType
        EncodingOutput.MapProjection.MapProjectionObliqueMercatorLineType = EncodingSource.MapProjection.MapProjectionObliqueMercatorLineType
        EncodingOutput.MapProjection.MapProjectionPolarStereoType = EncodingSource.MapProjection.MapProjectionPolarStereoType
        EncodingOutput.MapProjection.MapProjectionType = EncodingSource.MapProjection.MapProjectionType
        ' Clearing first makes this a replace rather than an append: an output holding 4 values
        ' and a source holding 6 would otherwise end with 10, and the positional loaders below
        ' would read the wrong slots.
        EncodingOutput.MapProjection.SystemDefinitionParameterTypes.Clear()
        For I As Integer = 0 To EncodingSource.MapProjection.SystemDefinitionParameterTypes.Count - 1
            EncodingOutput.MapProjection.SystemDefinitionParameterTypes.Add(EncodingSource.MapProjection.SystemDefinitionParameterTypes.Item(I))
        Next
        EncodingOutput.MapProjection.SystemDefinitionValues.Clear()
        For I As Integer = 0 To EncodingSource.MapProjection.SystemDefinitionValues.Count - 1
            EncodingOutput.MapProjection.SystemDefinitionValues.Add(EncodingSource.MapProjection.SystemDefinitionValues.Item(I))
        Next

        EncodingOutput.GridCoordSystem.GridCoordARCCoordType = EncodingSource.GridCoordSystem.GridCoordARCCoordType
        EncodingOutput.GridCoordSystem.GridCoordUPSType = EncodingSource.GridCoordSystem.GridCoordUPSType
        EncodingOutput.GridCoordSystem.GridSystemObliqueMercatorLineType = EncodingSource.GridCoordSystem.GridSystemObliqueMercatorLineType
        EncodingOutput.GridCoordSystem.GridSystemStatePlaneType = EncodingSource.GridCoordSystem.GridSystemStatePlaneType
        EncodingOutput.GridCoordSystem.GridSystemType = EncodingSource.GridCoordSystem.GridSystemType
        EncodingOutput.GridCoordSystem.SystemName = EncodingSource.GridCoordSystem.SystemName
        ' The grid system copies only its value list, using the same clear-then-add pattern as the
        ' map projection lists.
        EncodingOutput.GridCoordSystem.SystemDefinitionValues.Clear()
        For I As Integer = 0 To EncodingSource.GridCoordSystem.SystemDefinitionValues.Count - 1
            EncodingOutput.GridCoordSystem.SystemDefinitionValues.Add(EncodingSource.GridCoordSystem.SystemDefinitionValues(I))
        Next
    End Sub

    ''' <summary>
    ''' Blanks the caption of each of the 28 group boxes. It names the same boxes as
    ''' ClearEncodingPanels, so a panel added to the form belongs in both lists.
    ''' </summary>
    Private Sub ClearEncodingText()
        grpbxAlbersConicalEqualArea.Text = ""
        grpbxAzimuthalEquidistant.Text = ""
        grpbxEquidistantConic.Text = ""
        grpbxEquirectangular.Text = ""
        grpbxGeneralVerticalNearsidedPerspective.Text = ""
        grpbxGnomonic.Text = ""
        grpbxLambertAzimuthalEqualArea.Text = ""
        grpbxLambertConformalConic.Text = ""
        grpbxMercator.Text = ""
        grpbxModifiedStereographicforAlaska.Text = ""
        grpbxMillerCylindrical.Text = ""
        grpbxObliqueMercator.Text = ""
        grpbxOrthographic.Text = ""
        grpbxPolarStereographic.Text = ""
        grpbxPolyconic.Text = ""
        grpbxRobinson.Text = ""
        grpbxSinusoidal.Text = ""
        grpbxSpaceObliqueMercatorLandsat.Text = ""
        grpbxStereographic.Text = ""
        grpbxTransverseMercator.Text = ""
        grpbxvanderGrinten.Text = ""
        grpbxOtherProjectionDefinition.Text = ""
        grpbxUniversalTransverseMercator.Text = ""
        grpbxUniversalPolarStereographic.Text = ""
        grpbxStatePlaneCoordinateSystem.Text = ""
        grpbxARCCoordinateSystem.Text = ""
        grpbxOtherGridSystemsDefinition.Text = ""
        grpbxLocalPlanar.Text = ""
    End Sub

    ''' <summary>
    ''' Hides all 28 encoding group boxes. LoadEncodingData calls this first, and each Load routine
    ''' then shows only its own box, so at most one panel is visible afterwards.
    ''' </summary>
    Private Sub ClearEncodingPanels()
        grpbxAlbersConicalEqualArea.Visible = False
        grpbxAzimuthalEquidistant.Visible = False
        grpbxEquidistantConic.Visible = False
        grpbxEquirectangular.Visible = False
        grpbxGeneralVerticalNearsidedPerspective.Visible = False
        grpbxGnomonic.Visible = False
        grpbxLambertAzimuthalEqualArea.Visible = False
        grpbxLambertConformalConic.Visible = False
        grpbxMercator.Visible = False
        grpbxModifiedStereographicforAlaska.Visible = False
        grpbxMillerCylindrical.Visible = False
        grpbxObliqueMercator.Visible = False
        grpbxOrthographic.Visible = False
        grpbxPolarStereographic.Visible = False
        grpbxPolyconic.Visible = False
        grpbxRobinson.Visible = False
        grpbxSinusoidal.Visible = False
        grpbxSpaceObliqueMercatorLandsat.Visible = False
        grpbxStereographic.Visible = False
        grpbxTransverseMercator.Visible = False
        grpbxvanderGrinten.Visible = False
        grpbxOtherProjectionDefinition.Visible = False
        grpbxUniversalTransverseMercator.Visible = False
        grpbxUniversalPolarStereographic.Visible = False
        grpbxStatePlaneCoordinateSystem.Visible = False
        grpbxARCCoordinateSystem.Visible = False
        grpbxOtherGridSystemsDefinition.Visible = False
        grpbxLocalPlanar.Visible = False

    End Sub

    ''' <summary>
    ''' Rebuilds the encoding's type from the combo's current selection. It first wipes the map
    ''' projection parameter types and values, the grid values and the local planar text, so nothing
    ''' from the previous type carries over. The loaders then find empty lists and pad them with
    ''' blanks.
    ''' </summary>
    Private Sub ResetEncodingType()
        Dim iIndex As Integer
        Dim sText As String
        _Encoding.MapProjection.SystemDefinitionParameterTypes.Clear()
        _Encoding.MapProjection.SystemDefinitionValues.Clear()

        _Encoding.GridCoordSystem.SystemDefinitionValues.Clear()

        _Encoding.LocalPlanarSystem.Description = ""
        _Encoding.LocalPlanarSystem.GeoreferenceInfo = ""

        ' Both values are read before branching: the index picks the family, and the text picks
        ' the member within it.
        iIndex = cmbxEncodingType.SelectedIndex
        sText = cmbxEncodingType.Text
        ' The combo index decides the family. Indexes 2 to 23 are map projections, 26 to 30 are
        ' grid systems, and 33 is local planar. Every other index, the blank entries and the
        ' headings, gives Unknown.
        If iIndex > 1 And iIndex < 24 Then
            _Encoding.SystemType = PlanarSystemType.MapProjection

            ' If the text matches no case while the index is in range, SystemType is still
            ' MapProjection and MapProjectionType becomes Unknown.
            Select Case sText
                Case "Albers Conical Equal Area"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.AlbersConicalEqualArea
                Case "Azimuthal Equidistant"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.AzimuthalEquidistant
                Case "Equidistant Conic"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.EquidistantConic
                Case "Equirectangular"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Equirectangular
                Case "General Vertical Near-sided Perspective"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.GeneralVerticalNearsidedPerspective
                Case "Gnomonic"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Gnomonic
                Case "Lambert Azimuthal Equal Area"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.LambertAzimuthalEqualArea
                Case "Lambert Conformal Conic"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.LambertConformalConic
                Case "Mercator"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Mercator
                    ' Mercator, Oblique Mercator and Polar Stereographic also reset their own
                    ' subtype enum to Unknown, so a subtype chosen for an earlier record is not
                    ' kept under the new selection. The other projections leave those subtype
                    ' fields untouched.
                    _Encoding.MapProjection.MapProjectionMercatorType = MapProjectionSystemMercatorType.Unknown
                Case "Modified Stereographic for Alaska"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ModifiedStereographicForAlaska
                Case "Miller Cylindrical"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.MillerCylindrical
                Case "Oblique Mercator"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.ObliqueMercator
                    _Encoding.MapProjection.MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Unknown
                Case "Orthographic"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Orthographic
                Case "Polar Stereographic"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.PolarStereographic
                    _Encoding.MapProjection.MapProjectionPolarStereoType = MapProjectionSystemPolarStereoType.Unknown
                Case "Polyconic"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Polyconic
                Case "Robinson"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Robinson
                Case "Sinusoidal"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Sinusoidal
                Case "Space Oblique Mercator (Landsat)"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.SpaceObliqueMercatorLandsat
                Case "Stereographic"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Stereographic
                Case "Transverse Mercator"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.TransverseMercator
                Case "van der Grinten"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.VanDerGrinten
                Case "Other Projection Definition"
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.OtherProjection
                Case Else
                    _Encoding.MapProjection.MapProjectionType = MapProjectionSystemType.Unknown
            End Select
        ElseIf iIndex > 25 And iIndex < 31 Then
            ' Example: index 27 with text "Universal Polar Stereographic" sets SystemType to
            ' GridCoordinateSystem, the grid type to UniversalPolarStereographic and the UPS
            ' subtype to Unknown. The MapProjection fields keep whatever they held.
            _Encoding.SystemType = PlanarSystemType.GridCoordinateSystem
            Select Case sText
                Case "Universal Transverse Mercator"
                    _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalTransverseMercator
                Case "Universal Polar Stereographic"
                    _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.UniversalPolarStereographic
                    _Encoding.GridCoordSystem.GridCoordUPSType = GridCoordSystemUPSType.Unknown
                Case "State Plane Coordinate System"
                    _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.StatePlaneCoordinateSystem
                    ' State Plane has two subtype enums, and both are reset.
                    _Encoding.GridCoordSystem.GridSystemStatePlaneType = GridCoordSystemStatePlaneType.Unknown
                    _Encoding.GridCoordSystem.GridSystemObliqueMercatorLineType = GridCoordSystemObliqueMercatorLineType.Unknown
                Case "ARC Coordinate System"
                    _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.ARCCoordinateSystem
                    _Encoding.GridCoordSystem.GridCoordARCCoordType = GridCoordSystemARCCoordType.Unknown
                Case "Other Grid System's Definition"
                    _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.OtherGridSystem
                Case Else
                    _Encoding.GridCoordSystem.GridSystemType = GridCoordSystemType.Unknown
            End Select
        ElseIf iIndex = 33 Then
            ' Only SystemType changes here, because Description and GeoreferenceInfo were already
            ' blanked at the top of this routine.
            _Encoding.SystemType = PlanarSystemType.LocalPlanarSystem
        Else
            ' A SelectedIndex of -1, meaning nothing is selected, also lands here.
            _Encoding.SystemType = PlanarSystemType.Unknown
        End If

    End Sub

    ''' <summary>
    ''' Shows the stored encoding on the form without marking the form as changed. It picks the
    ''' combo text from SystemType, then lets LoadEncodingData show the matching panel and fill it.
    ''' </summary>
    Private Sub LoadEncoding()
        Dim blnTemp As Boolean

        ' The flag is saved because setting the combo text and running the loaders can raise
        ' control events that set `_HasChanged`.
        blnTemp = _HasChanged
        If _Encoding.SystemType = PlanarSystemType.GridCoordinateSystem Then
            ' Grid and map projection systems store the display name in SystemName, which
            ' LoadEncodingData wrote when the record was last shown.
            cmbxEncodingType.Text = _Encoding.GridCoordSystem.SystemName

        ElseIf _Encoding.SystemType = PlanarSystemType.LocalPlanarSystem Then
            ' Local planar keeps no SystemName, so the fixed text is used; it must match the
            ' "Local Planar" case in LoadEncodingData.
            cmbxEncodingType.Text = "Local Planar"

        ElseIf _Encoding.SystemType = PlanarSystemType.MapProjection Then
            cmbxEncodingType.Text = _Encoding.MapProjection.SystemName

        Else
            ' An unknown type gives empty text, which matches no case in LoadEncodingData, so
            ' every panel stays hidden and both SystemName fields end blank.
            cmbxEncodingType.Text = ""

        End If

        ' The combo's Text is read back after the assignment, so the panel that gets loaded
        ' matches what the combo actually shows.
        LoadEncodingData(cmbxEncodingType.Text)

        ' Restoring the saved value means a load leaves the change flag as it was before loading.
        _HasChanged = blnTemp

    End Sub

    ''' <summary>
    ''' Hides all panels, then shows and fills the one named by EncodingType. The name is written
    ''' back into the SystemName of the family it belongs to, and the other family's name is left
    ''' blank.
    ''' </summary>
    Private Sub LoadEncodingData(ByVal EncodingType As String)
        ClearEncodingPanels()
        ' Both names are blanked before the Select, so only the matching family keeps a name.
        ' EncodingType is a ByVal String, so blanking SystemName does not alter the value being
        ' matched, even when the caller read it from that field.
        _Encoding.MapProjection.SystemName = ""
        _Encoding.GridCoordSystem.SystemName = ""

        Select Case EncodingType
            Case "Albers Conical Equal Area"
                ' Example: "Mercator" sets MapProjection.SystemName to "Mercator", leaves
                ' GridCoordSystem.SystemName blank, and runs LoadMercator, which shows
                ' grpbxMercator.
                _Encoding.MapProjection.SystemName = EncodingType
                LoadAlbersConicalEqualArea()
            Case "Azimuthal Equidistant"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadAzimuthalEquidistant()
            Case "Equidistant Conic"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadEquidistantConic()
            Case "Equirectangular"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadEquirectangular()
            Case "General Vertical Near-sided Perspective"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadGeneralVerticalNearsidedPerspective()
            Case "Gnomonic"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadGnomonic()
            Case "Lambert Azimuthal Equal Area"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadLambertAzimuthalEqualArea()
            Case "Lambert Conformal Conic"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadLambertConformalConic()
            Case "Mercator"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadMercator()
            Case "Modified Stereographic for Alaska"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadModifiedStereographicForAlaska()
            Case "Miller Cylindrical"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadMillerCylindrical()
            Case "Oblique Mercator"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadObliqueMercator()
            Case "Orthographic"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadOrthographic()
            Case "Polar Stereographic"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadPolarStereographic()
            Case "Polyconic"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadPolyconic()
            Case "Robinson"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadRobinson()
            Case "Sinusoidal"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadSinusoidal()
            Case "Space Oblique Mercator (Landsat)"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadSpaceObliqueMercatorLandsat()
            Case "Stereographic"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadStereographic()
            Case "Transverse Mercator"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadTransverseMercator()
            Case "van der Grinten"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadvanderGrinten()
            Case "Other Projection Definition"
                _Encoding.MapProjection.SystemName = EncodingType
                LoadOtherProjectionDefinition()
            Case "Universal Transverse Mercator"
                ' The five grid names write GridCoordSystem.SystemName instead of the map
                ' projection name.
                _Encoding.GridCoordSystem.SystemName = EncodingType
                LoadUniversalTransverseMercator()
            Case "Universal Polar Stereographic"
                _Encoding.GridCoordSystem.SystemName = EncodingType
                LoadUniversalPolarStereographic()
            Case "State Plane Coordinate System"
                _Encoding.GridCoordSystem.SystemName = EncodingType
                LoadStatePlaneCoordinateSystem()
            Case "ARC Coordinate System"
                _Encoding.GridCoordSystem.SystemName = EncodingType
                LoadARCCoordinateSystem()
            Case "Other Grid System's Definition"
                _Encoding.GridCoordSystem.SystemName = EncodingType
                LoadOtherGridSystemsDefinition()
            Case "Local Planar"
                ' No SystemName is set here, so both stay blank, and LoadEncoding relies on
                ' SystemType alone to restore "Local Planar".
                LoadLocalPlanar()
        End Select

    End Sub

    ''' <summary>
    ''' Shows the Albers panel and fills its six text boxes by position from SystemDefinitionValues.
    ''' The list may be changed first, so loading can alter `_Encoding`.
    ''' </summary>
    Private Sub LoadAlbersConicalEqualArea()
        grpbxAlbersConicalEqualArea.Visible = True
        ' Only 5 or 6 values are accepted as they are. Any other count, for example 0 after
        ' ResetEncodingType or 4 left by another projection, is replaced with six blanks, and the
        ' earlier values are discarded.
        If _Encoding.MapProjection.SystemDefinitionValues.Count <> 5 And _Encoding.MapProjection.SystemDefinitionValues.Count <> 6 Then
            _Encoding.MapProjection.SystemDefinitionValues.Clear()
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If
        ' A five-value list is read as having only one standard parallel, so a blank
        ' second-parallel slot is inserted at index 1. Example: [A, B, C, D, E] becomes [A, "", B,
        ' C, D, E], and B then goes to txtbxAlbersConLongCM.
        If _Encoding.MapProjection.SystemDefinitionValues.Count = 5 Then
            _Encoding.MapProjection.SystemDefinitionValues.Insert(1, "")
        End If

        ' The slot order is 0 and 1 for the standard parallels, then 2 for txtbxAlbersConLongCM, 3
        ' for txtbxAlbersConLatPO, 4 for false easting and 5 for false northing. The list is
        ' guaranteed six long at this point.
        txtbxAlbersConStandardParallel1.Text = _Encoding.MapProjection.SystemDefinitionValues(0)
        txtbxAlbersConStandardParallel2.Text = _Encoding.MapProjection.SystemDefinitionValues(1)
        txtbxAlbersConLongCM.Text = _Encoding.MapProjection.SystemDefinitionValues(2)
        txtbxAlbersConLatPO.Text = _Encoding.MapProjection.SystemDefinitionValues(3)
        txtbxAlbersConFalseEasting.Text = _Encoding.MapProjection.SystemDefinitionValues(4)
        txtbxAlbersConFalseNorthing.Text = _Encoding.MapProjection.SystemDefinitionValues(5)
    End Sub

    ''' <summary>
    ''' Shows the Azimuthal Equidistant panel and fills its four boxes by position: 0 for
    ''' txtbxAziEquidistLongCM, 1 for txtbxAziEquidistLatPO, then false easting and false northing.
    ''' </summary>
    Private Sub LoadAzimuthalEquidistant()
        grpbxAzimuthalEquidistant.Visible = True
        ' Exactly four values are required. Any other count, including a six-value conic list, is
        ' cleared and replaced with four blanks.
        If _Encoding.MapProjection.SystemDefinitionValues.Count <> 4 Then
            _Encoding.MapProjection.SystemDefinitionValues.Clear()
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If

        txtbxAziEquidistLongCM.Text = _Encoding.MapProjection.SystemDefinitionValues(0)
        txtbxAziEquidistLatPO.Text = _Encoding.MapProjection.SystemDefinitionValues(1)
        txtbxAziEquidistFalseEasting.Text = _Encoding.MapProjection.SystemDefinitionValues(2)
        txtbxAziEquidistFalseNorthing.Text = _Encoding.MapProjection.SystemDefinitionValues(3)
    End Sub

    ''' <summary>
    ''' Follows the same rules as LoadAlbersConicalEqualArea: 5 or 6 values are kept, any other
    ''' count becomes six blanks, and the boxes are filled by the same slot order.
    ''' </summary>
    Private Sub LoadEquidistantConic()
        grpbxEquidistantConic.Visible = True
        If _Encoding.MapProjection.SystemDefinitionValues.Count <> 5 And _Encoding.MapProjection.SystemDefinitionValues.Count <> 6 Then
            _Encoding.MapProjection.SystemDefinitionValues.Clear()
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
            _Encoding.MapProjection.SystemDefinitionValues.Add("")
        End If
        ' A five-value list gains a blank at index 1 for the second standard parallel, which
        ' shifts the remaining four values up by one so indexes 2 to 5 line up with the text boxes
        ' below.
        If _Encoding.MapProjection.SystemDefinitionValues.Count = 5 Then
            _Encoding.MapProjection.SystemDefinitionValues.Insert(1, "")
        End If

        txtbxEquidistConStandardParallel1.Text = _Encoding.MapProjection.SystemDefinitionValues(0)
        txtbxEquidistConStandardParallel2.Text = _Encoding.MapProjection.SystemDefinitionValues(1)
        txtbxEquidistConLongCM.Text = _Encoding.MapProjection.SystemDefinitionValues(2)
        txtbxEquidistConLatPO.Text = _Encoding.MapProjection.SystemDefinitionValues(3)
        txtbxEquidistConFalseEasting.Text = _Encoding.MapProjection.SystemDefinitionValues(4)
        txtbxEquidistConFalseNorthing.Text = _Encoding.MapProjection.SystemDefinitionValues(5)
    End Sub

End Class
