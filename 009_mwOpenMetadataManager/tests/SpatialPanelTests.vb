Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The Spatial Data Organization and Spatial Reference panels of the editor, used through their
''' controls on a copy of roads.shp.xml (vector with two SDTS terms, two planar systems, a geodetic
''' model and an altitude system with two resolutions).
''' </summary>
Public Class SpatialPanelTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance works in its own temp directory, created in New and removed with its
    ''' contents in Dispose.
    ''' </summary>
    Private ReadOnly mDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly mFile As String = Path.Combine(mDir, "roads.xml")

    Public Sub New()
        Directory.CreateDirectory(mDir)
        ' The editor saves into this copy, so the roads.shp.xml beside the tests stays the same
        ' for every test.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "roads.shp.xml"), mFile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a snapshot because disposing a form removes it from OpenForms; this also
        ' disposes the dialogs a test showed and never closed.
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            frm.Dispose()
        Next
        Directory.Delete(mDir, True)
    End Sub

    ''' <summary>
    ''' Opens the editor on the copy and shows the panel of the tree node named Page.
    ''' </summary>
    Private Function OpenEditor(ByVal Page As String) As frmEditMetadata
        Dim editor As New frmEditMetadata
        editor.OpenMetadata(mFile)
        editor.Show()
        ' Nodes are looked up by key through all levels, and taking item 0 throws if no node has
        ' that key; selecting the node is what shows its panel.
        editor.trvwCategories.SelectedNode = editor.trvwCategories.Nodes.Find(Page, True)(0)
        Return editor
    End Function

    Private Function Saved() As MetadataMain
        Dim m As New MetadataMain
        ' A new MetadataMain read from disk, so assertions see only what Apply wrote to the file,
        ' not the editor's record in memory.
        m.Load(mFile)
        Return m
    End Function

    ''' <summary>
    ''' Raises what a mouse click raises; the option buttons act on MouseClick.
    ''' </summary>
    Private Shared Sub Click(ByVal ctrl As Control)
        ' OnMouseClick is protected, so it is found by reflection on the control's runtime type
        ' and raised with a single left click at 0,0; PerformClick would raise Click but not
        ' MouseClick.
        ctrl.GetType().GetMethod("OnMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctrl, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
    End Sub

    Private Shared Sub AddItem(ByVal selector As mwOpenMetadataManagerControls.ctrlItemSelector)
        ' The Add button is found by name among the selector's own child controls.
        CType(selector.Controls("btnAdd"), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Moves the selector's bar to the 1-based Value, as dragging it does.
    ''' </summary>
    Private Shared Sub SelectItem(ByVal selector As mwOpenMetadataManagerControls.ctrlItemSelector, ByVal Value As Integer)
        Dim bar As Control = selector.Controls("trkbrMain")
        selector.Value = Value
        ' Setting Value alone moves the bar without a scroll event; raising the bar's protected
        ' OnScroll stands in for the drag the selector responds to.
        bar.GetType().GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub RasterReferenceReplacesTheVectorGroupAndIsSaved()
        Dim editor As frmEditMetadata = OpenEditor("tbpgDirectSpatialRef")
        Assert.True(editor.grpbxPointVectorObjectInfo.Visible)
        ' The copied record starts with a point and vector reference whose first term is a
        ' complete chain.
        Assert.Equal("Complete chain", editor.cmbxPointVectorObjectType.Text)

        ' The indirect reference is edited on the same panel and saved by the same Apply as the
        ' raster settings.
        editor.txtbxIndirectSpatialRef.Text = "Township 15N, Range 5W"
        editor.cmbxDirectSpatialRefMethod.SelectedItem = "Raster"
        Assert.True(editor.grpbxRasterObjectInfo.Visible)
        Assert.False(editor.grpbxPointVectorObjectInfo.Visible)
        editor.cmbxRasterObjectType.SelectedItem = "Grid Cell"
        editor.txtbxRasterRowCount.Text = "480"
        editor.txtbxRasterColCount.Text = "640"
        editor.txtbxRasterVertcount.Text = "2"
        editor.btnApply.PerformClick()

        ' Counts are held as strings, so they are compared with the text typed in.
        Dim org As DataOrganization = Saved().SpatialDataOrganization
        Assert.Equal("Township 15N, Range 5W", org.IndirectSpatialReference)
        Assert.Equal("Raster", org.DirectSpatialReference.ReferenceMethod)
        With org.DirectSpatialReference.RasterObjectInformation
            Assert.Equal("Grid Cell", .RasterObjectType)
            Assert.Equal("480", .RowCount)
            Assert.Equal("640", .ColumnCount)
            Assert.Equal("2", .VerticalCount)
        End With
    End Sub

    <Fact>
    Public Sub PointReferenceKeepsTwoNewSdtsTerms()
        Dim editor As frmEditMetadata = OpenEditor("tbpgDirectSpatialRef")
        editor.cmbxDirectSpatialRefMethod.SelectedItem = "Point"

        ' Each switch of scheme drops the terms and shows the scheme's own controls.
        Click(editor.rdobtnVPFTerms)
        Assert.True(editor.cmbxVPFTopologyLevel.Visible)
        Assert.True(editor.cmbxPointVectorObjTypeVPF.Visible)
        Assert.False(editor.cmbxPointVectorObjectType.Visible)
        Click(editor.rdobtnSDTSTerms)
        Assert.False(editor.cmbxVPFTopologyLevel.Visible)
        Assert.True(editor.cmbxPointVectorObjectType.Visible)
        Assert.Equal("SDTS", editor.grpbxPointVectorTerms.Text)
        ' After switching to SDTS the selector has no term to pick.
        Assert.Equal(0, editor.itmslctrCurrTerm.Maximum)

        AddItem(editor.itmslctrCurrTerm)
        ' Two new terms are added; the edits made before SelectItem land on the second, since it
        ' is saved as Label point with count 3.
        AddItem(editor.itmslctrCurrTerm)
        ' Picking a term leaves edits counted as changes again.
        editor.btnApply.PerformClick()
        ' Apply leaves nothing pending, so the button stays disabled until a field changes.
        Assert.False(editor.btnApply.Enabled)
        editor.cmbxPointVectorObjectType.SelectedItem = "Label point"
        editor.txtbxPointVectorObjectCount.Text = "3"
        Assert.True(editor.btnApply.Enabled)
        ' Moving to term 1 (1-based) puts the next edits on the first term, saved as Entity point
        ' with count 7.
        SelectItem(editor.itmslctrCurrTerm, 1)
        editor.cmbxPointVectorObjectType.SelectedItem = "Entity point"
        editor.txtbxPointVectorObjectCount.Text = "7"
        editor.btnApply.PerformClick()

        With Saved().SpatialDataOrganization.DirectSpatialReference
            Assert.Equal("Point", .ReferenceMethod)
            Assert.True(.PointVectorObjectInformation.UsingSDTS)
            Dim terms = .PointVectorObjectInformation.TermsList
            Assert.Equal(2, terms.Count)
            Assert.Equal("Entity point", terms(0).TermType)
            Assert.Equal("7", terms(0).TermCount)
            Assert.Equal("Label point", terms(1).TermType)
            Assert.Equal("3", terms(1).TermCount)
        End With
    End Sub

    <Fact>
    Public Sub NewPlanarSystemTakesItsRepresentationAndTheEncodingSetInTheDialog()
        Dim editor As frmEditMetadata = OpenEditor("tbpgHorizontalCoord")
        ' The first of the copy's two planar systems is Universal Transverse Mercator; its
        ' resolution is edited here and expected unchanged in planars(0).
        Assert.Equal("(Universal Transverse Mercator)", editor.lblHorizontalEncodingType.Text)
        editor.txtbxCoordRepAbscissaResolution.Text = "0.05"

        ' The new system is the third, at 0-based index 2; switching it to distance and bearing
        ' hides the coordinate group.
        AddItem(editor.itmslctrCurrPlanar)
        Click(editor.rdobtnCoordRepDistBear)
        Assert.True(editor.grpbxPlanarRepDistBearing.Visible)
        Assert.False(editor.grpbxPlanarRepCoordinate.Visible)
        editor.txtxDistBearDistanceResolution.Text = "0.5"
        editor.txtxDistBearBearingResolution.Text = "0.1"
        editor.cmbxDistBearBearingUnits.SelectedItem = "Decimal degrees"
        editor.cmbxDistBearBearingDirection.SelectedItem = "North"
        editor.cmbxDistBearBearingMeridian.SelectedItem = "Grid"
        ' These distance and bearing values all end up on planars(2) in the saved record.
        editor.cmbxPlanarDistanceUnits.Text = "survey feet"

        ' The Details button shows the dialog modally on the selected system; here the dialog is
        ' set up the same way and used without blocking.
        Dim record As MetadataMain = CType(GetType(frmEditMetadata).GetField("_Metadata", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(editor), MetadataMain)
        Dim dlg As New frmPlanarEncoding
        dlg.Base = record
        dlg.EncodingParent = record.SpatialReference.HorizontalCoordSystem
        ' SelectedIndex is the 0-based index of the new system, here 2.
        dlg.Encoding = record.SpatialReference.HorizontalCoordSystem.PlanarSystem(editor.itmslctrCurrPlanar.SelectedIndex)
        ' Show rather than ShowDialog keeps the test running while the dialog is open.
        dlg.Show()
        ' Oblique Mercator by point, picked again after another state plane kind, shows its boxes again.
        dlg.cmbxEncodingType.SelectedItem = "State Plane Coordinate System"
        Click(dlg.rdobtnSPCSObMercPoint)
        Click(dlg.rdobtnSPCSTransMerc)
        Click(dlg.rdobtnSPCSObMercPoint)
        Assert.True(dlg.pnlSPCSObliqueMercPoint.Visible)
        ' The five Transverse Mercator boxes are saved as SystemDefinitionValues in the order they
        ' are filled here.
        dlg.cmbxEncodingType.SelectedItem = "Transverse Mercator"
        dlg.txtbxTransMercScaleFCM.Text = "0.9996"
        dlg.txtbxTransMercLongCM.Text = "-90"
        dlg.txtbxTransMercLatPO.Text = "0"
        dlg.txtbxTransMercFalseEasting.Text = "500000"
        dlg.txtbxTransMercFalseNorthing.Text = "0"
        dlg.btnOK.PerformClick()
        Assert.True(dlg.HasChanged)

        SelectItem(editor.itmslctrCurrPlanar, 3)
        ' Selector value 3 (1-based) is the system at index 2, and its label now reads the
        ' encoding set in the dialog, so the dialog wrote into the shared record.
        Assert.Equal("(Transverse Mercator)", editor.lblHorizontalEncodingType.Text)

        ' A local planar system takes its description and georeference from the dialog.
        AddItem(editor.itmslctrCurrPlanar)
        ' A second dialog works on the fourth system, at index 3, added just before.
        Dim local As New frmPlanarEncoding
        local.Base = record
        local.EncodingParent = record.SpatialReference.HorizontalCoordSystem
        local.Encoding = record.SpatialReference.HorizontalCoordSystem.PlanarSystem(editor.itmslctrCurrPlanar.SelectedIndex)
        local.Show()
        local.cmbxEncodingType.SelectedItem = "Local Planar"
        local.txtbxLocalPlanarDesc.Text = "Plant grid"
        local.txtbxLocalPlanarGeorefInfo.Text = "Tied to monument 4"
        local.btnOK.PerformClick()
        ' One Apply saves the editor's edits together with both dialogs' edits to the shared
        ' record.
        editor.btnApply.PerformClick()

        Dim planars = Saved().SpatialReference.HorizontalCoordSystem.PlanarSystem
        ' The copy's two planar systems plus the two added give four.
        Assert.Equal(4, planars.Count)
        Assert.Equal("0.05", planars(0).PlanarCoordinateInfo.CoordinateRepresentation.AbscissaResolution)
        With planars(2)
            Assert.Equal("Transverse Mercator", .MapProjection.SystemName)
            Assert.Equal({"0.9996", "-90", "0", "500000", "0"}, .MapProjection.SystemDefinitionValues)
            Assert.Equal("distance and bearing", .PlanarCoordinateInfo.EncodingMethod)
            Assert.Equal("survey feet", .PlanarCoordinateInfo.DistanceUnits)
            Assert.Equal("0.5", .PlanarCoordinateInfo.DistanceBearingRepresentation.DistanceResolution)
            Assert.Equal("0.1", .PlanarCoordinateInfo.DistanceBearingRepresentation.BearingResolution)
            Assert.Equal("Decimal degrees", .PlanarCoordinateInfo.DistanceBearingRepresentation.BearingUnits)
            Assert.Equal("North", .PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceDirection)
            Assert.Equal("Grid", .PlanarCoordinateInfo.DistanceBearingRepresentation.BearingReferenceMeridian)
        End With
        Assert.Equal("Plant grid", planars(3).LocalPlanarSystem.Description)
        Assert.Equal("Tied to monument 4", planars(3).LocalPlanarSystem.GeoreferenceInfo)
    End Sub

    <Fact>
    Public Sub GeodeticModelAndTwoResolutionsOfEachVerticalSystemAreSaved()
        Dim editor As frmEditMetadata = OpenEditor("tbpgGeodeticModel")
        ' The copy's geodetic model starts on the 1983 datum; all four fields are replaced below.
        Assert.Equal("North American Datum of 1983", editor.cmbxGeodeticHorizontalDatumName.Text)
        editor.cmbxGeodeticHorizontalDatumName.Text = "North American Datum of 1927"
        editor.cmbxGeodeticEllipsoidName.Text = "Clarke 1866"
        editor.txtbxGeodeticSemiMajorAxis.Text = "6378206.4"
        editor.txtbxGeodeticDenominator.Text = "294.9786982"

        ' The panel is switched before Apply, so the geodetic edits must survive the switch to be
        ' saved by the single Apply at the end.
        editor.trvwCategories.SelectedNode = editor.trvwCategories.Nodes.Find("tbpgVerticalCoord", True)(0)
        ' The altitude system's first resolution is 0.1; selecting item 2 shows 1, which is
        ' overwritten with 0.5, so the saved list is 0.1 then 0.5.
        Assert.Equal("0.1", editor.txtbxAltitudeSysCurrResolution.Text)
        SelectItem(editor.itmslctrAltitudeSysCurrResolution, 2)
        Assert.Equal("1", editor.txtbxAltitudeSysCurrResolution.Text)
        editor.txtbxAltitudeSysCurrResolution.Text = "0.5"
        editor.cmbxDepthSysDatumName.Text = "Mean sea level"
        editor.cmbxDepthSysDistanceUnits.Text = "meters"
        editor.cmbxDepthSysEncodingMethod.SelectedItem = "Attribute values"
        ' Each Add makes a new depth resolution and the text typed after it fills that one, giving
        ' 2 then 4.
        AddItem(editor.itmslctrDepthSysCurrResolution)
        editor.txtbxDepthSysCurrResolution.Text = "2"
        AddItem(editor.itmslctrDepthSysCurrResolution)
        editor.txtbxDepthSysCurrResolution.Text = "4"
        editor.btnApply.PerformClick()

        Dim sr As SpatialReference = Saved().SpatialReference
        With sr.HorizontalCoordSystem.GeodeticModel
            Assert.Equal("North American Datum of 1927", .HorizontalDatumName)
            Assert.Equal("Clarke 1866", .EllipsoidName)
            Assert.Equal("6378206.4", .SemiMajorAxis)
            Assert.Equal("294.9786982", .DenominatorFlatteningRatio)
        End With
        Assert.Equal({"0.1", "0.5"}, sr.VerticalCoordSystem.AltitudeSystem.Resolutions)
        With sr.VerticalCoordSystem.DepthSystem
            Assert.Equal("Mean sea level", .DatumName)
            Assert.Equal("meters", .DistanceUnits)
            Assert.Equal("Attribute values", .EncodingMethod)
            Assert.Equal({"2", "4"}, .Resolutions)
        End With
    End Sub

End Class
