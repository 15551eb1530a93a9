Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports mwOpenMetadataManagerControls

''' <summary>
''' The Identification panels of the editor, filled from a copy of roads.shp.xml and edited
''' through their own controls, selectors and Apply.
''' </summary>
Public Class IdentificationPanelTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random folder under the temp path. xUnit builds a new instance of
    ''' this class for every test, so Apply in one test never writes into another test's copy.
    ''' </summary>
    Private ReadOnly mDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' The editor opens this copy, not the shipped sample, and Apply writes back to it. Saved reads
    ''' this same path.
    ''' </summary>
    Private ReadOnly mFile As String = Path.Combine(mDir, "roads.xml")
    ''' <summary>
    ''' It is built as a field initializer, so it exists before the constructor opens the copy in
    ''' it. There is one form per test, and Dispose releases it.
    ''' </summary>
    Private ReadOnly mEditor As New frmEditMetadata

    ''' <summary>
    ''' Show comes after OpenMetadata because Button.PerformClick raises Click only when the button
    ''' can be selected, and that needs a visible form. Without it every Click and Apply in these
    ''' tests would do nothing.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(mDir)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "roads.shp.xml"), mFile)
        mEditor.OpenMetadata(mFile)
        mEditor.Show()
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test. The form is disposed first, and then the folder is deleted
    ''' recursively along with the copy in it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        mEditor.Dispose()
        Directory.Delete(mDir, True)
    End Sub

    ''' <summary>
    ''' Picks the panel's node in the tree, which puts the panel in view.
    ''' </summary>
    Private Sub ShowPanel(ByVal TabPageName As String)
        ' Nodes.Find matches node names, not text, and searches the whole tree. It returns an
        ' empty array for an unknown name, and indexing that array throws, so a wrong page name
        ' fails the test at once. The tree nodes are assumed to carry the names of the tab pages
        ' they show.
        mEditor.trvwCategories.SelectedNode = mEditor.trvwCategories.Nodes.Find(TabPageName, True)(0)
    End Sub

    Private Shared Sub Click(ByVal Selector As ctrlItemSelector, ByVal ButtonName As String)
        ' The string indexer of Controls looks only at the selector's direct children, by Name. An
        ' unknown name gives Nothing, so PerformClick then throws NullReferenceException.
        CType(Selector.Controls(ButtonName), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' It reads the written file with a separate MetadataMain, so the assertions see what reached
    ''' disk rather than the editor's in-memory model.
    ''' </summary>
    Private Function Saved() As Identification
        mEditor.btnApply.PerformClick()
        Dim m As New MetadataMain
        m.Load(mFile)
        Return m.Identification
    End Function

    <Fact>
    Public Sub TextPanelsShowTheFileAndSaveTheirEdits()
        ' These checks run before any edit: the panels show the copy's values and Apply starts
        ' disabled, so filling the controls on load does not count as an edit.
        Assert.True(mEditor.rdobtnRangeDateTime.Checked)
        Assert.Equal("20071231", mEditor.cmbxStopDate.Text)
        Assert.Equal("Complete", mEditor.cmbxProgress.Text)
        Assert.Equal("Unclassified", mEditor.cmbxSecurityClassification.Text)
        Assert.Equal("County Survey Office", mEditor.txtbxPointOfContact.Text)
        Assert.False(mEditor.btnApply.Enabled)

        ' Setting Text alone, with no key press, is enough to enable Apply.
        mEditor.cmbxProgress.Text = "In work"
        Assert.True(mEditor.btnApply.Enabled)
        mEditor.cmbxUpdateFreq.Text = "Monthly"
        ' Only the stop of the time range is changed here. No control is given the start.
        mEditor.cmbxStopDate.Text = "Present"
        mEditor.cmbxCurrentnessReference.Text = "publication date"
        mEditor.txtbxNorthBound.Text = "40"
        mEditor.txtbxAccessConstraints.Text = "Public"
        mEditor.txtbxUseConstraints.Text = "Not for surveying."
        mEditor.txtbxDataCredit.Text = "County GIS team."
        mEditor.cmbxSecurityClassification.Text = "Restricted"
        mEditor.txtbxSecHandlingDescription.Text = "Staff only"
        mEditor.txtbxDataSetEnvironment.Text = "Shapefile"

        Dim id As Identification = Saved()
        Assert.Equal("In work", id.Status.Progress)
        Assert.Equal("Monthly", id.Status.UpdateFrequency)
        ' TimePeriods(0) is the range's start, which no control touched, so this checks that
        ' saving a new stop leaves the start as loaded.
        Assert.Equal("20070101", id.TimePeriod.TimePeriodInfo.TimePeriods(0).CalendarDate)
        Assert.Equal("Present", id.TimePeriod.TimePeriodInfo.TimePeriods(1).CalendarDate)
        Assert.Equal("publication date", id.TimePeriod.Currentness)
        Assert.Equal("40", id.SpatialDomain.BoundingCoordinates.NorthBounding)
        Assert.Equal("Public", id.AccessConstraints)
        Assert.Equal("Not for surveying.", id.UseConstraints)
        Assert.Equal("County GIS team.", id.DatasetCredit)
        Assert.Equal("Restricted", id.SecurityInfo.Classification)
        Assert.Equal("Staff only", id.SecurityInfo.HandlingDescription)
        Assert.Equal("Shapefile", id.Environment)
    End Sub

    <Fact>
    Public Sub KeywordSetsAreDeletedAndAdded()
        ShowPanel("tbpgKeywords")
        Assert.Equal("ISO 19115 Topic Category", mEditor.txtbxThesarusTheme.Text)

        ' Deleting a set is an edit, as is everything after it.
        Click(mEditor.itmslctrCurrTheme, "btnDel")
        Assert.True(mEditor.btnApply.Enabled)
        ' The sample holds two theme sets. Deleting the first leaves the selector on the second,
        ' whose thesaurus is None, and the saved file keeps only that one.
        Assert.Equal("None", mEditor.txtbxThesarusTheme.Text)

        mEditor.tbctrlKeywords.SelectedTab = mEditor.tbpgPlace
        ' Each Add makes a new item and selects it, so the text typed right after goes into that
        ' item: one new place set, then two keywords inside it.
        Click(mEditor.itmslctrCurrPlace, "btnAdd")
        mEditor.txtbxThesarusPlace.Text = "Local names"
        Click(mEditor.itmslctrCurrKeywordPlace, "btnAdd")
        mEditor.txtbxCurrKeywordPlace.Text = "Capitol"
        Click(mEditor.itmslctrCurrKeywordPlace, "btnAdd")
        mEditor.txtbxCurrKeywordPlace.Text = "Lake Springfield"

        ' The new place set is expected after the sample's own, and the sample's set keeps its two
        ' keywords.
        Dim kw As IdentificationClasses.Keywords = Saved().Keywords
        Assert.Equal({"None"}, kw.ThemeKeywords.Select(Function(s) s.Thesarus))
        Assert.Equal({"Geographic Names Information System", "Local names"}, kw.PlaceKeywords.Select(Function(s) s.Thesarus))
        Assert.Equal({"Capitol", "Lake Springfield"}, kw.PlaceKeywords(1).Keywords)
        Assert.Equal({"Springfield", "Sangamon County"}, kw.PlaceKeywords(0).Keywords)
    End Sub

    <Fact>
    Public Sub APolygonWithAnInnerRingIsSaved()
        ShowPanel("tbpgSpatialDomain")
        ' The sample already holds two polygons, so this adds the third. Each point Add is
        ' followed by the two coordinates of the point it made.
        Click(mEditor.itmslctrCurrGPoly, "btnAdd")
        ' The ring ends on its first point, three points in all.
        For Each pt As String() In {New String() {"39.3", "-90.3"}, New String() {"39.4", "-90.3"}, New String() {"39.3", "-90.3"}}
            Click(mEditor.itmslctrCurrGPoint, "btnAdd")
            mEditor.txtbxGRingLatitude.Text = pt(0)
            mEditor.txtbxGRingLongitude.Text = pt(1)
        Next
        ' The exclusion polygon is added to the polygon still selected, the new one. Its points go
        ' through their own selector and text boxes.
        Click(mEditor.itmslctrCurrExclusionPoly, "btnAdd")
        For Each pt As String() In {New String() {"39.31", "-90.31"}, New String() {"39.32", "-90.31"}, New String() {"39.31", "-90.31"}}
            Click(mEditor.itmslctrCurrExGRingPoint, "btnAdd")
            mEditor.txtbxExGringPointLat.Text = pt(0)
            mEditor.txtbxExGringPointLong.Text = pt(1)
        Next

        Dim polys As List(Of IdentificationClasses.GPolygon) = Saved().SpatialDomain.GPolygons
        ' Index 2 is the polygon built here. The last check looks at the first polygon's inner
        ' ring, which must still have its three points after a ring was added to a different
        ' polygon.
        Assert.Equal(3, polys.Count)
        Assert.Equal({"39.3", "39.4", "39.3"}, polys(2).OuterPoints.Select(Function(p) p.Latitude))
        Assert.Equal({"-90.3", "-90.3", "-90.3"}, polys(2).OuterPoints.Select(Function(p) p.Longitude))
        Assert.Equal({"39.31", "39.32", "39.31"}, polys(2).InnerRings.Single().InnerPoints.Select(Function(p) p.Latitude))
        Assert.Equal({"-90.31", "-90.31", "-90.31"}, polys(2).InnerRings.Single().InnerPoints.Select(Function(p) p.Longitude))
        Assert.Equal(3, polys(0).InnerRings.Single().InnerPoints.Count)
    End Sub

    <Fact>
    Public Sub BrowseGraphicsAndCrossReferencesAreDeletedAndAdded()
        ShowPanel("tbpgBrowseGraphic")
        ' The panel opens on the first browse graphic, whose type shows as the list text.
        Assert.Equal("Portable Network Graphics (*.PNG)", mEditor.cmbxGraphicFileType.Text)
        ' Deleting the first graphic leaves the sample's second one at index 0. The Add that
        ' follows puts the new graphic at index 1.
        Click(mEditor.itmslctrCurrGraphic, "btnDel")
        Assert.True(mEditor.btnApply.Enabled)
        Click(mEditor.itmslctrCurrGraphic, "btnAdd")
        mEditor.txtbxGraphicFilename.Text = "roads_thumb.gif"
        mEditor.txtbxGraphicDescription.Text = "Thumbnail"
        ' _Metadata is a private field read through reflection, so the test can see the model the
        ' editor edits before Apply writes it. If the field is renamed, GetField returns Nothing
        ' and the test fails with NullReferenceException.
        Dim model As MetadataMain = CType(GetType(frmEditMetadata).GetField("_Metadata", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mEditor), MetadataMain)
        ' A type typed in the box is read up to its parenthesis, while it is typed and after.
        For Each typed As String In {"JPEG 2000 (*.J", "JPEG 2000 (*.JPEG2000)"}
            ' The type is typed in two steps, as a user would type it, and both texts pass through
            ' the box's change handling.
            mEditor.cmbxGraphicFileType.Text = typed
        Next
        Assert.Equal("JPEG2000", model.Identification.BrowseGraphics(1).FileType)
        ' Picking a list entry afterwards replaces the typed type, and the save shows GIF for this
        ' graphic.
        mEditor.cmbxGraphicFileType.SelectedItem = "Graphic Interchange Format (*.GIF)"

        ShowPanel("tbpgCrossRef")
        ' The sample has one cross reference, so the new one is index 1, and Details becomes
        ' usable for it.
        Click(mEditor.itmslctrCurrCrossRef, "btnAdd")
        Assert.True(mEditor.btnCrossRefDetails.Enabled)
        ' The title is what the citation dialog behind Details would set.
        model.Identification.CrossReferences(1).Title = "State Highways"

        Dim id As Identification = Saved()
        ' The graphic kept is the sample's second one, with its JPEG type unchanged, and the new
        ' graphic follows it.
        Assert.Equal({"roads_detail.jpg", "roads_thumb.gif"}, id.BrowseGraphics.Select(Function(g) g.Filename))
        Assert.Equal({"JPEG", "GIF"}, id.BrowseGraphics.Select(Function(g) g.FileType))
        Assert.Equal("Thumbnail", id.BrowseGraphics(1).FileDescription)
        Assert.Equal({"County Parcels", "State Highways"}, id.CrossReferences.Select(Function(c) c.Title))
    End Sub

End Class
