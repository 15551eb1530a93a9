Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports mwOpenMetadataManagerControls
Imports mwOpenMetadataManager.FGDCMetadata.EntityAndAttributeClasses

''' <summary>
''' The Entity and Attribute panels of the editor (Overview and Detailed), used through their own
''' controls and handlers: the item selectors' buttons and track bars, the text boxes and the
''' domain type options.
''' </summary>
Public Class EntityPanelTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own folder.
    ''' </summary>
    Private ReadOnly mDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(mDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The forms are disposed from a copied list, because disposing one removes it from
        ' OpenForms.
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            frm.Dispose()
        Next
        Directory.Delete(mDir, True)
    End Sub

    Private Shared Function OpenEditor(ByVal filename As String, ByVal node As String) As frmEditMetadata
        Dim editor As New frmEditMetadata
        editor.OpenMetadata(filename)
        editor.Show()
        ' Find searches nested nodes, and (0) throws when no node has that name.
        editor.trvwCategories.SelectedNode = editor.trvwCategories.Nodes.Find(node, True)(0)
        Return editor
    End Function

    ''' <summary>The selector's add button.</summary>
    Private Shared Sub Add(ByVal selector As ctrlItemSelector)
        ' The add button is found by its name, and clicking it makes the new item current.
        CType(selector.Controls("btnAdd"), Button).PerformClick()
    End Sub

    ''' <summary>Moves the selector's track bar to the item, as a drag of it does.</summary>
    Private Shared Sub Pick(ByVal selector As ctrlItemSelector, ByVal index As Integer)
        Dim bar As TrackBar = CType(selector.Controls("trkbrMain"), TrackBar)
        ' The bar runs one above the index: index 1 is value 2.
        bar.Value = index + 1
        ' Setting Value raises no Scroll event, so the protected OnScroll is invoked to raise the
        ' event the selector handles.
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub MouseClick(ByVal radio As RadioButton)
        ' Only MouseClick is raised at (5,5); Checked is left to the radio's handler.
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(radio, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    ''' <summary>Types the text key by key; a key that the box's KeyPress handler takes does not reach the box.</summary>
    Private Shared Sub TypeKeys(ByVal box As TextBox, ByVal text As String)
        For Each key As Char In text
            Dim e As New KeyPressEventArgs(key)
            ' OnKeyPress runs the box's KeyPress handlers with this same e, so a handler that sets
            ' Handled keeps the key out.
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {e})
            ' AppendText adds only the keys the handlers left unhandled; with "2.5" all three must
            ' pass for the value saved to be "2.5".
            If Not e.Handled Then box.AppendText(key)
        Next
    End Sub

    <Fact>
    Public Sub OverviewsAndADetailedDescriptionEnteredInTheEditorAreSaved()
        Dim file As String = Path.Combine(mDir, "new.xml")
        Dim editor As frmEditMetadata = OpenEditor(file, "tbpgEntitiesOverview")

        ' The citation box below belongs to the current overview, so only the first overview gets
        ' a citation.
        Add(editor.itmslctrCurrEntityOverviewDesc)
        editor.txtbxEntityAttributeOverview.Text = "Parcels and owners."
        Add(editor.itmslctrCurrAttributeCitation)
        editor.txtbxDetailCitation.Text = "Assessor's manual"
        Add(editor.itmslctrCurrEntityOverviewDesc)
        editor.txtbxEntityAttributeOverview.Text = "Zoning codes."

        editor.trvwCategories.SelectedNode = editor.trvwCategories.Nodes.Find("tbpgEntitiesDetailed", True)(0)
        Add(editor.itmslctrCurrDetailedDescription)
        editor.txtbxEntityLabel.Text = "parcels.dbf"
        ' The attribute boxes are on nested tab pages, which are selected first.
        editor.tbctrlDetailEntities.SelectedTab = editor.tbpgAttribute
        editor.tbctrlAttribute.SelectedTab = editor.tbpgAttrDomain

        Add(editor.itmslctrCurrAttribute)
        editor.txtbxAttrGeneralLabel.Text = "ZONE"
        ' A domain must exist before its enumerated values can be added.
        Add(editor.itmslctrCurrAttrDomain)
        Add(editor.itmslctrCurrEnumerated)
        editor.txtbxAttrDomainEnumValue.Text = "R1"
        ' Only R1 gets a definition; C2 is saved without one.
        editor.txtbxAttrDomainEnumValueDefinition.Text = "Single family"
        Add(editor.itmslctrCurrEnumerated)
        editor.txtbxAttrDomainEnumValue.Text = "C2"

        Add(editor.itmslctrCurrAttribute)
        ' The range box stays disabled until a range domain is chosen.
        Assert.False(editor.txtbxAttrDomRangeMax.Enabled)
        editor.txtbxAttrGeneralLabel.Text = "ACRES"
        Add(editor.itmslctrCurrAttrDomain)
        MouseClick(editor.rdobtnAttrDomainRange)
        ' The range group is shown through the radio's MouseClick handler.
        Assert.True(editor.grpbxAttrDomainRange.Visible)
        editor.txtbxAttrDomRangeMin.Text = "0"
        editor.txtbxAttrDomRangeMax.Text = "640"
        ' The value is typed key by key so that the box's KeyPress handling applies, unlike
        ' setting Text.
        TypeKeys(editor.txtbxAttrDomRangeMeasureResolution, "2.5")

        ' Back on the first attribute its label and first enumerated value show again.
        Pick(editor.itmslctrCurrAttribute, 0)
        Assert.Equal("ZONE", editor.txtbxAttrGeneralLabel.Text)
        Assert.True(editor.rdobtnAttrDomainEnumerated.Checked)
        Assert.Equal("R1", editor.txtbxAttrDomainEnumValue.Text)

        ' Apply writes new.xml for the first time.
        editor.btnApply.PerformClick()

        Dim saved As New MetadataMain
        saved.Load(file)
        Dim overviews = saved.EntityAndAttribute.OverviewDescriptions
        Assert.Equal({"Parcels and owners.", "Zoning codes."}, overviews.Select(Function(o) o.Overview))
        Assert.Equal({"Assessor's manual"}, overviews(0).DetailCitation)
        Dim detailed As EntityAttributeDetailedDescription = saved.EntityAndAttribute.DetailedDescriptions.Single()
        Assert.Equal("parcels.dbf", detailed.EntityType.Label)
        Assert.Equal({"ZONE", "ACRES"}, detailed.Attributes.Select(Function(a) a.Label))
        ' Single() also checks that each attribute kept exactly one domain.
        Dim zone As AttributeDomain = detailed.Attributes(0).DomainList.Single()
        Assert.Equal(AttributeDomainType.Enumerated, zone.DomainType)
        Assert.Equal({"R1", "C2"}, zone.EnumeratedDomains.Select(Function(v) v.Value))
        Assert.Equal("Single family", zone.EnumeratedDomains(0).ValueDefinition)
        Dim acres As AttributeDomain = detailed.Attributes(1).DomainList.Single()
        Assert.Equal(AttributeDomainType.Ranged, acres.DomainType)
        Assert.Equal("0", acres.RangeDomain.Minimum)
        Assert.Equal("640", acres.RangeDomain.Maximum)
        Assert.Equal("2.5", acres.RangeDomain.MeasurementResolution)
    End Sub

    <Fact>
    Public Sub ThePanelsFillFromTheFileAndTheSelectorsMoveBetweenItems()
        Dim file As String = Path.Combine(mDir, "roads.xml")
        System.IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "roads.shp.xml"), file)
        Dim editor As frmEditMetadata = OpenEditor(file, "tbpgEntitiesOverview")

        ' On opening, the panel shows the first overview.
        Assert.Equal("Each road segment carries its class and lane count.", editor.txtbxEntityAttributeOverview.Text)
        Pick(editor.itmslctrCurrEntityOverviewDesc, 1)
        ' After moving to the second overview, its second citation is picked.
        Pick(editor.itmslctrCurrAttributeCitation, 1)
        Assert.Equal("Addressing Ordinance", editor.txtbxDetailCitation.Text)

        editor.trvwCategories.SelectedNode = editor.trvwCategories.Nodes.Find("tbpgEntitiesDetailed", True)(0)
        ' The detailed panel shows the first entity and its first attribute.
        Assert.Equal("roads.dbf", editor.txtbxEntityLabel.Text)
        Assert.Equal("Annually", editor.cmbxAttrGeneralMeasurementFrequency.Text)
        Assert.Equal("2007", editor.txtbxAttrDatesBeginningDate.Text)
        ' Index 1 is the first attribute's second enumerated value.
        Pick(editor.itmslctrCurrEnumerated, 1)
        Assert.Equal("County road", editor.txtbxAttrDomainEnumValueDefinition.Text)

        ' The second attribute has a range domain, so the range radio is checked.
        Pick(editor.itmslctrCurrAttribute, 1)
        Assert.Equal("LANES", editor.txtbxAttrGeneralLabel.Text)
        Assert.True(editor.rdobtnAttrDomainRange.Checked)
        Assert.Equal("8", editor.txtbxAttrDomRangeMax.Text)
        ' The beginning-date box is disabled on this attribute, while the first attribute showed a
        ' date.
        Assert.False(editor.txtbxAttrDatesBeginningDate.Enabled)
        ' Moving between items is not counted as an edit.
        Assert.False(editor.btnApply.Enabled)
    End Sub

End Class
