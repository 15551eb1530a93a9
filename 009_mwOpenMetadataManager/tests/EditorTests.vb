Imports System.Linq
Imports System.Windows.Forms

''' <summary>
''' The editor and the plug-in's Metadata menu, used through their own controls and handlers on
''' copies of roads.shp.xml and of the host's parcels sample.
''' </summary>
Public Class EditorTests
    Implements IDisposable

    Private ReadOnly mBase As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly mDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' The constructor copies the sample to mFile, so every test starts from the same record.
    ''' </summary>
    Private ReadOnly mFile As String = Path.Combine(mDir, "roads.xml")

    Public Sub New()
        Directory.CreateDirectory(mDir)
        ' File.Copy throws if the target exists, but the folder has just been created.
        File.Copy(Path.Combine(mBase, "roads.shp.xml"), mFile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Forms left open, such as an editor, viewer or dialog, are disposed from a copied list,
        ' because disposing a form changes OpenForms.
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            frm.Dispose()
        Next
        Directory.Delete(mDir, True)
    End Sub

    Private Function OpenEditor() As frmEditMetadata
        Dim editor As New frmEditMetadata
        editor.OpenMetadata(mFile)
        editor.Show()
        Return editor
    End Function

    ''' <summary>
    ''' A new MetadataMain reads mFile again, so each call sees what is on disk now.
    ''' </summary>
    Private Function Saved() As Identification
        Dim m As New MetadataMain
        m.Load(mFile)
        Return m.Identification
    End Function

    ''' <summary>
    ''' XmlDocument keeps only the root element's OuterXml and, by default, drops whitespace that is
    ''' not significant, so indentation and the XML declaration do not affect the comparison.
    ''' </summary>
    Private Shared Function Canonical(ByVal filename As String) As String
        Dim doc As New XmlDocument
        doc.Load(filename)
        Return doc.DocumentElement.OuterXml
    End Function

    <Fact>
    Public Sub OpeningAndSavingThroughTheEditorKeepsTheFile()
        Dim editor As frmEditMetadata = OpenEditor()
        Assert.Equal("Centerlines of all public roads in the county.", editor.txtbxAbstract.Text)
        Assert.Equal("County Roads", editor.txtbxCitationTitle.Text)

        ' Saving a record that has not been edited must rewrite the same content.
        editor.mnuSaveToolStripMenuItem.PerformClick()

        Assert.Equal(Canonical(Path.Combine(mBase, "roads.shp.xml")), Canonical(mFile))
    End Sub

    <Fact>
    Public Sub DescriptionEditsMarkTheRecordChangedAndApplySavesThem()
        Dim editor As frmEditMetadata = OpenEditor()
        ' Opening a file does not mark it as changed.
        Assert.False(editor.btnApply.Enabled)

        editor.txtbxAbstract.Text = "New abstract"
        editor.txtbxPurpose.Text = "New purpose"
        editor.txtbxSuppInfo.Text = "New supplemental information"
        ' These edits enable Apply.
        Assert.True(editor.btnApply.Enabled)
        editor.btnApply.PerformClick()

        ' Apply saves the record and marks it unchanged again.
        Assert.False(editor.btnApply.Enabled)
        Assert.Equal("New abstract", Saved().Abstract)
        Assert.Equal("New purpose", Saved().Purpose)
        Assert.Equal("New supplemental information", Saved().SupplementalInfo)
    End Sub

    <Fact>
    Public Sub CancelClosesWithoutSavingAndOkSavesAndCloses()
        Dim editor As frmEditMetadata = OpenEditor()
        editor.txtbxAbstract.Text = "Cancelled"
        ' Cancel disposes the form and leaves the file as it was.
        editor.btnCancel.PerformClick()
        Assert.True(editor.IsDisposed)
        Assert.Equal("Centerlines of all public roads in the county.", Saved().Abstract)

        editor = OpenEditor()
        editor.txtbxAbstract.Text = "Kept"
        ' OK saves and then disposes.
        editor.btnOK.PerformClick()
        Assert.True(editor.IsDisposed)
        Assert.Equal("Kept", Saved().Abstract)
    End Sub

    <Fact>
    Public Sub NewGivesAnEmptyUnchangedRecord()
        Dim editor As frmEditMetadata = OpenEditor()
        editor.txtbxAbstract.Text = "Edited"

        ' New clears the boxes and the changed state even after an edit.
        editor.mnuNewXMLToolStripMenuItem.PerformClick()

        Assert.Equal("", editor.txtbxAbstract.Text)
        Assert.Equal("", editor.txtbxCitationTitle.Text)
        Assert.False(editor.btnApply.Enabled)
    End Sub

    <Fact>
    Public Sub EveryNodeShowsItsPanelAndPutsThePreviousOneBack()
        ' No file is opened; the check uses only the tree the form builds.
        Dim editor As New frmEditMetadata
        editor.Show()
        ' Panel2 holds the panel currently shown, and only pnlDefault at the start.
        Dim area As Control.ControlCollection = editor.spltcntrMain.Panel2.Controls
        Assert.Same(editor.pnlDefault, area(0))

        Dim named As New List(Of String)
        ' The stack starts with the root nodes and each pop pushes that node's children, so every
        ' node at every depth is visited once.
        Dim nodes As New Stack(Of TreeNode)(editor.trvwCategories.Nodes.Cast(Of TreeNode))
        While nodes.Count > 0
            Dim node As TreeNode = nodes.Pop()
            For Each child As TreeNode In node.Nodes
                nodes.Push(child)
            Next
            ' TabPages(name) returns Nothing when no page has that key, and such a node must show
            ' the default page's panel.
            Dim page As TabPage = editor.tbctrlHiddenPanelsContainer.TabPages(node.Name)
            If page Is Nothing Then page = editor.tbpgDefault Else named.Add(page.Name)
            ' An empty page means its panel is the one now in the area, so selecting the node must
            ' leave that panel in place.
            Dim panel As Control = If(page.Controls.Count = 0, area(0), page.Controls(0))

            editor.trvwCategories.SelectedNode = node

            ' A single control shows that the previous panel left the area.
            Assert.Equal(1, area.Count)
            Assert.Same(panel, area(0))
        End While

        ' Every tab page but the default one has its node.
        Dim pages = editor.tbctrlHiddenPanelsContainer.TabPages.Cast(Of TabPage).Select(Function(p) p.Name).Where(Function(n) n <> "tbpgDefault")
        ' Both lists are sorted, so the traversal order does not matter, and a page without a node
        ' makes the lists differ.
        Assert.Equal(pages.OrderBy(Function(n) n), named.OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub TheMetadataMenuOpensEditorAndViewerOnTheCurrentLayersFile()
        ' Every part of the shapefile and its metadata file are copied beside each other into
        ' mDir.
        For Each ext As String In {".shp", ".shx", ".dbf", ".shp.xml"}
            File.Copy(Path.Combine(mBase, "samples", "parcels" & ext), Path.Combine(mDir, "parcels" & ext))
        Next
        ' Using disposes the host when the block ends.
        Using host As New Host.MainForm
            host.AddPlugin(New MetadataPlugin)
            host.Layers.Add(Path.Combine(mDir, "parcels.shp"))

            ' The edit menu item opens an editor on the layer's metadata file.
            host.ItemClicked(g_mnuEditGISMetadata)
            Dim editor As frmEditMetadata = Application.OpenForms.OfType(Of frmEditMetadata).Single()
            Assert.Equal("Sample Parcels", editor.txtbxCitationTitle.Text)

            host.ItemClicked(g_mnuViewGISMetadata)
            ' DoEvents processes pending messages before the viewer's text is read.
            Application.DoEvents()
            Dim viewer As frmViewMetadata = Application.OpenForms.OfType(Of frmViewMetadata).Single()
            Assert.Contains("<title>Sample Parcels</title>", viewer.txtMain.Text)
        End Using
    End Sub

End Class
