Imports mwOpenMetadataManagerControls
Imports mwOpenMetadataManager.FGDCMetadata

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEditMetadata
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rdobtnOrderDigital As System.Windows.Forms.RadioButton
    Friend WithEvents txtbxOrderTurnaround As System.Windows.Forms.TextBox
    Friend WithEvents lblOrderTurnaround As System.Windows.Forms.Label
    ''' <summary>
    ''' This field is a GroupBox even though it starts with brpbx rather than grpbx. A search for
    ''' the grpbx prefix will not find it.
    ''' </summary>
    Friend WithEvents brpbxOrderInstructions As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxOrderInstructions As System.Windows.Forms.TextBox
    Friend WithEvents txtbxOrderFees As System.Windows.Forms.TextBox
    Friend WithEvents lblOrderFees As System.Windows.Forms.Label
    Friend WithEvents grpbxNonDigitalOrder As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxDigitalOrder As System.Windows.Forms.GroupBox
    Friend WithEvents btnDigitalOrderDetails As System.Windows.Forms.Button
    Friend WithEvents txtbxNonDigital As System.Windows.Forms.TextBox
    Friend WithEvents lblDigitalOrdersDialog As System.Windows.Forms.Label
    Friend WithEvents lblDigitalCount As System.Windows.Forms.Label
    Friend WithEvents grpbxHorizontalEncoding As System.Windows.Forms.GroupBox
    Friend WithEvents lblHorizontalEncodingType As System.Windows.Forms.Label
    Friend WithEvents btnHorizontalEncodingDetails As System.Windows.Forms.Button
    Friend WithEvents lblEncoding As System.Windows.Forms.Label

    ''' <summary>
    ''' MetadataMain is written unqualified because mwOpenMetadataManager.FGDCMetadata is imported.
    ''' The field is Nothing until it is assigned, and calling any member on it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private _Metadata As MetadataMain
    ''' <summary>
    ''' _lastPanel and _lastTabPage both start as Nothing. Any read that comes before their first
    ''' assignment must test for Nothing before using a member.
    ''' </summary>
    Private _lastPanel As Panel
    Private _lastTabPage As TabPage
    ''' <summary>
    ''' _HasChanged, _DisableChange and _CancelClicked all start False when the form is constructed.
    ''' These declarations never reset them, so a form instance that is shown again keeps whatever
    ''' values were last assigned.
    ''' </summary>
    Private _HasChanged As Boolean
    Private _DisableChange As Boolean
    Private _CancelClicked As Boolean
    ''' <summary>
    ''' _CurrFilename starts as Nothing. In Visual Basic, an = comparison with an empty string
    ''' treats Nothing as equal to it. Calling a String member such as Length or Trim on Nothing
    ''' throws instead.
    ''' </summary>
    Private _CurrFilename As String

    ''' <summary>
    ''' Records an edit: sets _HasChanged and enables Apply. Does nothing while _DisableChange is
    ''' raised, since the controls are then being filled from the model.
    ''' </summary>
    Private Sub SetChanged(ByVal Changed As Boolean)
        If _DisableChange Then Exit Sub
        _HasChanged = Changed
        btnApply.Enabled = Changed
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Opens Filename in the editor. A file that does not exist yet is created as a new, empty
    ''' record (MetadataMain.Load). The plug-in calls it before showing the form.
    ''' </summary>
    Public Sub OpenMetadata(ByVal Filename As String)

        Dim Metadata As New MetadataMain
        Metadata.Load(Filename)
        _CurrFilename = Filename
        LoadMetadata(Metadata)

    End Sub

    ''' <summary>
    ''' Shows Metadata in every panel. The fills are not edits, so the record starts unchanged.
    ''' </summary>
    Private Sub LoadMetadata(ByVal Metadata As MetadataMain)

        _Metadata = Metadata

        _DisableChange = True
        txtbxCitationTitle.Text = _Metadata.Identification.Citation.Title
        txtbxAbstract.Text = _Metadata.Identification.Abstract
        txtbxPurpose.Text = _Metadata.Identification.Purpose
        txtbxSuppInfo.Text = _Metadata.Identification.SupplementalInfo
        _DisableChange = False

        ' Each section fills its panels from the record.
        InitializeIDTimePeriod()
        InitializeIDStatus()
        InitializeIDSpatialDomain()
        InitializeIDKeywords()
        InitializeIDAccessConstraint()
        InitializeIDUseConstraint()
        InitializeIDPointOfContact()
        InitializeIDBrowseGraphics()
        InitializeIDDatasetCredit()
        InitializeIDSecurity()
        InitializeIDEnvironment()
        InitializeIDCrossRef()
        InitializeDQAttrAccuracy()
        InitializeDQConsistency()
        InitializeDQCompleteness()
        InitializeDQPosAccuracy()
        InitializeDQLineage()
        InitializeDQCloudCover()
        InitializeDOIndirect()
        InitializeDODirect()
        InitializeSRHorizontal()
        InitializeSRGeodetic()
        InitializeSRVertical()
        InitializeEAOverview()
        InitializeEADetailed()
        InitializeDistributions()
        InitializeMRGeneral()
        InitializeMRExtensions()

        SetChanged(False)

    End Sub

    ''' <summary>
    ''' Saves the record to Filename, which becomes the current file.
    ''' </summary>
    Private Sub SaveMetadata(ByVal Filename As String)

        _Metadata.Save(Filename)
        _CurrFilename = Filename
        SetChanged(False)

    End Sub

    ''' <summary>
    ''' Moves the panel of TabPage into the panel area, and puts the panel shown before back into
    ''' its own tab page.
    ''' </summary>
    Private Sub ShowPanel(ByVal TabPage As TabPage)

        If _lastPanel IsNot Nothing Then _lastTabPage.Controls.Add(_lastPanel)
        _lastTabPage = TabPage
        _lastPanel = CType(TabPage.Controls(0), Panel)
        spltcntrMain.Panel2.Controls.Add(_lastPanel)

    End Sub

    ''' <summary>
    ''' Without a file given by OpenMetadata, the editor starts on a new, empty record.
    ''' </summary>
    Private Sub frmEditMetadata_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If _Metadata Is Nothing Then LoadMetadata(New MetadataMain)
        ShowPanel(tbpgDefault)

    End Sub

    ''' <summary>
    ''' Cancel leaves without saving; any other way out offers to save unsaved edits.
    ''' </summary>
    Private Sub frmEditMetadata_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If _HasChanged And Not _CancelClicked Then
            Select Case MsgBox("Save the changes to the metadata?", MsgBoxStyle.YesNoCancel, "Edit Metadata")
                Case MsgBoxResult.Yes
                    mnuSaveToolStripMenuItem_Click(sender, e)
                Case MsgBoxResult.Cancel
                    e.Cancel = True
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Each node's name is the name of the tab page holding its panel. A section heading has no
    ''' panel of its own and shows the default message.
    ''' </summary>
    Private Sub trvwCategories_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvwCategories.AfterSelect

        Dim TabPage As TabPage = tbctrlHiddenPanelsContainer.TabPages(e.Node.Name)
        If TabPage Is Nothing Then TabPage = tbpgDefault
        ShowPanel(TabPage)

    End Sub

    Private Sub mnuNewXMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewXMLToolStripMenuItem.Click

        ' A new record has no file until Save As names one.
        _CurrFilename = ""
        LoadMetadata(New MetadataMain)

    End Sub

    Private Sub mnuOpenXMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenXMLToolStripMenuItem.Click

        Dim dlgOpen As New System.Windows.Forms.OpenFileDialog

        With dlgOpen
            .Filter = "XML Metadata File (*.xml)|*.xml"
            ' The dialog starts in the current layer's folder when there is one.
            If g_MapWin.Layers.NumLayers > 0 And g_MapWin.Layers.CurrentLayer <> -1 Then
                .InitialDirectory = System.IO.Path.GetDirectoryName(g_MapWin.Layers.Item(g_MapWin.Layers.CurrentLayer).FileName)
            End If
        End With

        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            OpenMetadata(dlgOpen.FileName)
        End If

    End Sub

    ''' <summary>
    ''' The metadata for a layer is expected at the layer's full path plus .xml.
    ''' </summary>
    Private Sub mnuOpenGISMetadataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenGISMetadataToolStripMenuItem.Click

        Dim dlgOpen As New System.Windows.Forms.OpenFileDialog
        Dim shpFile As New MapWinGIS.Shapefile
        Dim grdFile As New MapWinGIS.Grid
        Dim metadataFilename As String

        dlgOpen.Filter = shpFile.CdlgFilter & "|" & grdFile.CdlgFilter

        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' For example, roads.shp becomes roads.shp.xml.
            metadataFilename = dlgOpen.FileName & ".xml"
            If System.IO.File.Exists(metadataFilename) Then
                OpenMetadata(metadataFilename)
            ElseIf MsgBox("No metadata file exists for that layer, would you like to create one?", MsgBoxStyle.YesNo, "Open Metadata Manager") = MsgBoxResult.Yes Then
                OpenMetadata(metadataFilename)
            End If
        End If

    End Sub

    Private Sub mnuSaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveToolStripMenuItem.Click

        If _CurrFilename = "" Then
            mnuSaveAsToolStripMenuItem_Click(sender, e)
        Else
            SaveMetadata(_CurrFilename)
        End If

    End Sub

    Private Sub mnuSaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAsToolStripMenuItem.Click

        Dim dlgSave As New System.Windows.Forms.SaveFileDialog

        dlgSave.Filter = "XML Metadata File (*.xml)|*.xml"
        dlgSave.FileName = _CurrFilename
        If dlgSave.ShowDialog = Windows.Forms.DialogResult.OK Then
            SaveMetadata(dlgSave.FileName)
        End If

    End Sub

    Private Sub mnuExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExitToolStripMenuItem.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' The viewer reads the current file, so edits not yet saved are not in it.
    ''' </summary>
    Private Sub mnuShowInMetadataViewerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowInMetadataViewerToolStripMenuItem.Click

        Dim frmViewer As New frmViewMetadata
        frmViewer.CurrentFilename = _CurrFilename
        frmViewer.Show()

    End Sub

    Private Sub mnuAboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAboutToolStripMenuItem.Click

        Dim dlg As New frmAboutBox
        dlg.ShowDialog()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If _HasChanged Then mnuSaveToolStripMenuItem_Click(sender, e)
        Me.Close()

    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        mnuSaveToolStripMenuItem_Click(sender, e)

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        _CancelClicked = True
        Me.Close()

    End Sub

    Private Sub btnCitationDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCitationDetails.Click

        Dim frmTemp As New frmCitation
        frmTemp.ShowLargerWork = True
        frmTemp.Base = _Metadata
        frmTemp.Citation = _Metadata.Identification.Citation
        ' After OK with a change, the title box is reloaded from the record, since the dialog may
        ' have edited the title.
        If frmTemp.ShowDialog = Windows.Forms.DialogResult.OK AndAlso frmTemp.HasChanged Then
            txtbxCitationTitle.Text = _Metadata.Identification.Citation.Title
            SetChanged(True)
        End If

    End Sub

    Private Sub txtbxAbstract_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAbstract.TextChanged

        _Metadata.Identification.Abstract = txtbxAbstract.Text
        SetChanged(True)

    End Sub

    Private Sub txtbxPurpose_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPurpose.TextChanged

        _Metadata.Identification.Purpose = txtbxPurpose.Text
        SetChanged(True)

    End Sub

    Private Sub txtbxSuppInfo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSuppInfo.TextChanged

        _Metadata.Identification.SupplementalInfo = txtbxSuppInfo.Text
        SetChanged(True)

    End Sub
End Class
