Partial Class frmEditMetadata
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Description", 0, 0)
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Citation", 0, 0)
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Time Period", 0, 0)
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Status", 0, 0)
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Spatial Domain", 0, 0)
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Keywords", 0, 0)
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Access Constraints", 0, 0)
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Use Constraints", 0, 0)
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Point of Contact", 1, 1)
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Browse Graphic", 1, 1)
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Data Set Credit", 1, 1)
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Security", 1, 1)
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Native Environment", 1, 1)
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Cross Reference", 1, 1)
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Identification", 0, 0, New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10, TreeNode11, TreeNode12, TreeNode13, TreeNode14})
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Attribute Accuracy", 2, 2)
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Logical Consistency", 0, 0)
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Completeness", 0, 0)
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Positional Accuracy", 2, 2)
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Lineage", 0, 0)
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Cloud Cover", 1, 1)
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Data Quality", 2, 2, New System.Windows.Forms.TreeNode() {TreeNode16, TreeNode17, TreeNode18, TreeNode19, TreeNode20, TreeNode21})
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Indirect Spatial Reference", 2, 2)
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Direct Spatial Reference", 2, 2)
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Spatial Data Organization", 2, 2, New System.Windows.Forms.TreeNode() {TreeNode23, TreeNode24})
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Horizontal Coordinate System", 2, 2)
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Geodetic Model", 2, 2)
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vertical Coordinate System", 2, 2)
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Spatial Reference", 2, 2, New System.Windows.Forms.TreeNode() {TreeNode26, TreeNode27, TreeNode28})
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Overview", 2, 2)
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Detailed", 2, 2)
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Entity and Attribute", 2, 2, New System.Windows.Forms.TreeNode() {TreeNode30, TreeNode31})
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Distribution", 2, 2)
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Distribution", 2, 2, New System.Windows.Forms.TreeNode() {TreeNode33})
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("General", 0, 0)
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Extensions", 1, 1)
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Metadata Reference", 0, 0, New System.Windows.Forms.TreeNode() {TreeNode35, TreeNode36})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditMetadata))
        Me.mnustrpMain = New System.Windows.Forms.MenuStrip
        Me.mnuFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuOpenXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpenGISMetadataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuShowInMetadataViewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.spltcntrMain = New System.Windows.Forms.SplitContainer
        Me.trvwCategories = New System.Windows.Forms.TreeView
        Me.imglstTreeViewStates = New System.Windows.Forms.ImageList(Me.components)
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblRequiredImage = New System.Windows.Forms.Label
        Me.lblRequired = New System.Windows.Forms.Label
        Me.lblOptionalImage = New System.Windows.Forms.Label
        Me.lblOptional = New System.Windows.Forms.Label
        Me.lblPartialRequiredImage = New System.Windows.Forms.Label
        Me.lblPartialRequired = New System.Windows.Forms.Label
        Me.tbctrlHiddenPanelsContainer = New System.Windows.Forms.TabControl
        Me.tbpgDefault = New System.Windows.Forms.TabPage
        Me.pnlDefault = New System.Windows.Forms.Panel
        Me.lblDefaultMessage = New System.Windows.Forms.Label
        Me.tbpgDescription = New System.Windows.Forms.TabPage
        Me.pnlDescription = New System.Windows.Forms.Panel
        Me.grpbxAbstract = New System.Windows.Forms.GroupBox
        Me.txtbxAbstract = New System.Windows.Forms.TextBox
        Me.grpbxPurpose = New System.Windows.Forms.GroupBox
        Me.txtbxPurpose = New System.Windows.Forms.TextBox
        Me.grpbxSuppInfo = New System.Windows.Forms.GroupBox
        Me.txtbxSuppInfo = New System.Windows.Forms.TextBox
        Me.tbpgCitation = New System.Windows.Forms.TabPage
        Me.pnlCitation = New System.Windows.Forms.Panel
        Me.lblCitationTitle = New System.Windows.Forms.Label
        Me.txtbxCitationTitle = New System.Windows.Forms.TextBox
        Me.btnCitationDetails = New System.Windows.Forms.Button
        Me.tbpgTimePeriod = New System.Windows.Forms.TabPage
        Me.pnlTimePeriod = New System.Windows.Forms.Panel
        Me.tbpgStatus = New System.Windows.Forms.TabPage
        Me.pnlStatus = New System.Windows.Forms.Panel
        Me.tbpgSpatialDomain = New System.Windows.Forms.TabPage
        Me.pnlSpatialDomain = New System.Windows.Forms.Panel
        Me.tbpgKeywords = New System.Windows.Forms.TabPage
        Me.pnlKeywords = New System.Windows.Forms.Panel
        Me.tbpgAccessConstraints = New System.Windows.Forms.TabPage
        Me.pnlAccessConstraints = New System.Windows.Forms.Panel
        Me.tbpgUseconstraints = New System.Windows.Forms.TabPage
        Me.pnlUseConstraints = New System.Windows.Forms.Panel
        Me.tbpgPointOfContact = New System.Windows.Forms.TabPage
        Me.pnlPointOfContact = New System.Windows.Forms.Panel
        Me.tbpgBrowseGraphic = New System.Windows.Forms.TabPage
        Me.pnlBrowseGraphic = New System.Windows.Forms.Panel
        Me.tbpgDataSetCredit = New System.Windows.Forms.TabPage
        Me.pnlDataSetCredit = New System.Windows.Forms.Panel
        Me.tbpgSecurity = New System.Windows.Forms.TabPage
        Me.pnlSecurity = New System.Windows.Forms.Panel
        Me.tbpgEnvironment = New System.Windows.Forms.TabPage
        Me.pnlEnvironment = New System.Windows.Forms.Panel
        Me.tbpgCrossRef = New System.Windows.Forms.TabPage
        Me.pnlCrossRef = New System.Windows.Forms.Panel
        Me.tbpgAttrAccuracy = New System.Windows.Forms.TabPage
        Me.pnlAttrAccuracy = New System.Windows.Forms.Panel
        Me.tbpgConsistencyReport = New System.Windows.Forms.TabPage
        Me.pnlConsistencyReport = New System.Windows.Forms.Panel
        Me.tbpgCompletenessReport = New System.Windows.Forms.TabPage
        Me.pnlCompletenessReport = New System.Windows.Forms.Panel
        Me.tbpgPositionalAccuracy = New System.Windows.Forms.TabPage
        Me.pnlPositionalAccuracy = New System.Windows.Forms.Panel
        Me.tbpgLineage = New System.Windows.Forms.TabPage
        Me.pnlLineage = New System.Windows.Forms.Panel
        Me.tbpgCloudCover = New System.Windows.Forms.TabPage
        Me.pnlCloudCover = New System.Windows.Forms.Panel
        Me.tbpgIndirectSpatialRef = New System.Windows.Forms.TabPage
        Me.pnlIndirectSpatialRef = New System.Windows.Forms.Panel
        Me.tbpgDirectSpatialRef = New System.Windows.Forms.TabPage
        Me.pnlDirectSpatialRef = New System.Windows.Forms.Panel
        Me.tbpgHorizontalCoord = New System.Windows.Forms.TabPage
        Me.pnlHorizontalCoordSystem = New System.Windows.Forms.Panel
        Me.tbpgGeodeticModel = New System.Windows.Forms.TabPage
        Me.pnlGeodeticModel = New System.Windows.Forms.Panel
        Me.tbpgVerticalCoord = New System.Windows.Forms.TabPage
        Me.pnlVerticalCoordSystem = New System.Windows.Forms.Panel
        Me.tbpgEntitiesOverview = New System.Windows.Forms.TabPage
        Me.pnlEntitiesOverview = New System.Windows.Forms.Panel
        Me.tbpgEntitiesDetailed = New System.Windows.Forms.TabPage
        Me.pnlEntitiesDetailed = New System.Windows.Forms.Panel
        Me.tbpgDistribution = New System.Windows.Forms.TabPage
        Me.pnlDistribution = New System.Windows.Forms.Panel
        Me.tbpgMetadataGeneral = New System.Windows.Forms.TabPage
        Me.pnlMetadataGeneral = New System.Windows.Forms.Panel
        Me.tbpgMetadataExtensions = New System.Windows.Forms.TabPage
        Me.pnlMetadataExtensions = New System.Windows.Forms.Panel
        Me.mnustrpMain.SuspendLayout()
        Me.spltcntrMain.Panel1.SuspendLayout()
        Me.spltcntrMain.SuspendLayout()
        Me.tbctrlHiddenPanelsContainer.SuspendLayout()
        Me.tbpgDefault.SuspendLayout()
        Me.pnlDefault.SuspendLayout()
        Me.tbpgDescription.SuspendLayout()
        Me.pnlDescription.SuspendLayout()
        Me.tbpgCitation.SuspendLayout()
        Me.pnlCitation.SuspendLayout()
        Me.tbpgTimePeriod.SuspendLayout()
        Me.pnlTimePeriod.SuspendLayout()
        Me.tbpgStatus.SuspendLayout()
        Me.pnlStatus.SuspendLayout()
        Me.tbpgSpatialDomain.SuspendLayout()
        Me.pnlSpatialDomain.SuspendLayout()
        Me.tbpgKeywords.SuspendLayout()
        Me.pnlKeywords.SuspendLayout()
        Me.tbpgAccessConstraints.SuspendLayout()
        Me.pnlAccessConstraints.SuspendLayout()
        Me.tbpgUseconstraints.SuspendLayout()
        Me.pnlUseConstraints.SuspendLayout()
        Me.tbpgPointOfContact.SuspendLayout()
        Me.pnlPointOfContact.SuspendLayout()
        Me.tbpgBrowseGraphic.SuspendLayout()
        Me.pnlBrowseGraphic.SuspendLayout()
        Me.tbpgDataSetCredit.SuspendLayout()
        Me.pnlDataSetCredit.SuspendLayout()
        Me.tbpgSecurity.SuspendLayout()
        Me.pnlSecurity.SuspendLayout()
        Me.tbpgEnvironment.SuspendLayout()
        Me.pnlEnvironment.SuspendLayout()
        Me.tbpgCrossRef.SuspendLayout()
        Me.pnlCrossRef.SuspendLayout()
        Me.tbpgAttrAccuracy.SuspendLayout()
        Me.pnlAttrAccuracy.SuspendLayout()
        Me.tbpgConsistencyReport.SuspendLayout()
        Me.pnlConsistencyReport.SuspendLayout()
        Me.tbpgCompletenessReport.SuspendLayout()
        Me.pnlCompletenessReport.SuspendLayout()
        Me.tbpgPositionalAccuracy.SuspendLayout()
        Me.pnlPositionalAccuracy.SuspendLayout()
        Me.tbpgLineage.SuspendLayout()
        Me.pnlLineage.SuspendLayout()
        Me.tbpgCloudCover.SuspendLayout()
        Me.pnlCloudCover.SuspendLayout()
        Me.tbpgIndirectSpatialRef.SuspendLayout()
        Me.pnlIndirectSpatialRef.SuspendLayout()
        Me.tbpgDirectSpatialRef.SuspendLayout()
        Me.pnlDirectSpatialRef.SuspendLayout()
        Me.tbpgHorizontalCoord.SuspendLayout()
        Me.pnlHorizontalCoordSystem.SuspendLayout()
        Me.tbpgGeodeticModel.SuspendLayout()
        Me.pnlGeodeticModel.SuspendLayout()
        Me.tbpgVerticalCoord.SuspendLayout()
        Me.pnlVerticalCoordSystem.SuspendLayout()
        Me.tbpgEntitiesOverview.SuspendLayout()
        Me.pnlEntitiesOverview.SuspendLayout()
        Me.tbpgEntitiesDetailed.SuspendLayout()
        Me.pnlEntitiesDetailed.SuspendLayout()
        Me.tbpgDistribution.SuspendLayout()
        Me.pnlDistribution.SuspendLayout()
        Me.tbpgMetadataGeneral.SuspendLayout()
        Me.pnlMetadataGeneral.SuspendLayout()
        Me.tbpgMetadataExtensions.SuspendLayout()
        Me.pnlMetadataExtensions.SuspendLayout()
        Me.grpbxAbstract.SuspendLayout()
        Me.grpbxPurpose.SuspendLayout()
        Me.grpbxSuppInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnustrpMain
        '
        Me.mnustrpMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileToolStripMenuItem, Me.mnuViewToolStripMenuItem, Me.mnuHelpToolStripMenuItem})
        Me.mnustrpMain.Location = New System.Drawing.Point(0, 0)
        Me.mnustrpMain.Name = "mnustrpMain"
        Me.mnustrpMain.Size = New System.Drawing.Size(888, 24)
        Me.mnustrpMain.TabIndex = 0
        '
        'mnuFileToolStripMenuItem
        '
        Me.mnuFileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewXMLToolStripMenuItem, Me.mnuToolStripMenuItem1, Me.mnuOpenXMLToolStripMenuItem, Me.mnuOpenGISMetadataToolStripMenuItem, Me.mnuToolStripMenuItem2, Me.mnuSaveToolStripMenuItem, Me.mnuSaveAsToolStripMenuItem, Me.mnuToolStripMenuItem3, Me.mnuExitToolStripMenuItem})
        Me.mnuFileToolStripMenuItem.Name = "mnuFileToolStripMenuItem"
        Me.mnuFileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.mnuFileToolStripMenuItem.Text = "&File"
        '
        'mnuNewXMLToolStripMenuItem
        '
        Me.mnuNewXMLToolStripMenuItem.Name = "mnuNewXMLToolStripMenuItem"
        Me.mnuNewXMLToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.mnuNewXMLToolStripMenuItem.Text = "&New XML"
        '
        'mnuToolStripMenuItem1
        '
        Me.mnuToolStripMenuItem1.Name = "mnuToolStripMenuItem1"
        Me.mnuToolStripMenuItem1.Size = New System.Drawing.Size(180, 6)
        '
        'mnuOpenXMLToolStripMenuItem
        '
        Me.mnuOpenXMLToolStripMenuItem.Name = "mnuOpenXMLToolStripMenuItem"
        Me.mnuOpenXMLToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.mnuOpenXMLToolStripMenuItem.Text = "&Open XML..."
        '
        'mnuOpenGISMetadataToolStripMenuItem
        '
        Me.mnuOpenGISMetadataToolStripMenuItem.Name = "mnuOpenGISMetadataToolStripMenuItem"
        Me.mnuOpenGISMetadataToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.mnuOpenGISMetadataToolStripMenuItem.Text = "Open &GIS Metadata..."
        '
        'mnuToolStripMenuItem2
        '
        Me.mnuToolStripMenuItem2.Name = "mnuToolStripMenuItem2"
        Me.mnuToolStripMenuItem2.Size = New System.Drawing.Size(180, 6)
        '
        'mnuSaveToolStripMenuItem
        '
        Me.mnuSaveToolStripMenuItem.Name = "mnuSaveToolStripMenuItem"
        Me.mnuSaveToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.mnuSaveToolStripMenuItem.Text = "&Save"
        '
        'mnuSaveAsToolStripMenuItem
        '
        Me.mnuSaveAsToolStripMenuItem.Name = "mnuSaveAsToolStripMenuItem"
        Me.mnuSaveAsToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.mnuSaveAsToolStripMenuItem.Text = "Save &As..."
        '
        'mnuToolStripMenuItem3
        '
        Me.mnuToolStripMenuItem3.Name = "mnuToolStripMenuItem3"
        Me.mnuToolStripMenuItem3.Size = New System.Drawing.Size(180, 6)
        '
        'mnuExitToolStripMenuItem
        '
        Me.mnuExitToolStripMenuItem.Name = "mnuExitToolStripMenuItem"
        Me.mnuExitToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.mnuExitToolStripMenuItem.Text = "E&xit"
        '
        'mnuViewToolStripMenuItem
        '
        Me.mnuViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShowInMetadataViewerToolStripMenuItem})
        Me.mnuViewToolStripMenuItem.Name = "mnuViewToolStripMenuItem"
        Me.mnuViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.mnuViewToolStripMenuItem.Text = "&View"
        '
        'mnuShowInMetadataViewerToolStripMenuItem
        '
        Me.mnuShowInMetadataViewerToolStripMenuItem.Name = "mnuShowInMetadataViewerToolStripMenuItem"
        Me.mnuShowInMetadataViewerToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.mnuShowInMetadataViewerToolStripMenuItem.Text = "Show in Metadata &Viewer"
        '
        'mnuHelpToolStripMenuItem
        '
        Me.mnuHelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAboutToolStripMenuItem})
        Me.mnuHelpToolStripMenuItem.Name = "mnuHelpToolStripMenuItem"
        Me.mnuHelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelpToolStripMenuItem.Text = "&Help"
        '
        'mnuAboutToolStripMenuItem
        '
        Me.mnuAboutToolStripMenuItem.Name = "mnuAboutToolStripMenuItem"
        Me.mnuAboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.mnuAboutToolStripMenuItem.Text = "&About"
        '
        'spltcntrMain
        '
        Me.spltcntrMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spltcntrMain.Location = New System.Drawing.Point(12, 27)
        Me.spltcntrMain.Name = "spltcntrMain"
        '
        'spltcntrMain.Panel1
        '
        Me.spltcntrMain.Panel1.Controls.Add(Me.trvwCategories)
        Me.spltcntrMain.Size = New System.Drawing.Size(864, 480)
        Me.spltcntrMain.SplitterDistance = 220
        Me.spltcntrMain.TabIndex = 1
        '
        'trvwCategories
        '
        Me.trvwCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvwCategories.HideSelection = False
        Me.trvwCategories.ImageIndex = 0
        Me.trvwCategories.ImageList = Me.imglstTreeViewStates
        Me.trvwCategories.Location = New System.Drawing.Point(0, 0)
        Me.trvwCategories.Name = "trvwCategories"
        TreeNode1.Name = "tbpgDescription"
        TreeNode2.Name = "tbpgCitation"
        TreeNode3.Name = "tbpgTimePeriod"
        TreeNode4.Name = "tbpgStatus"
        TreeNode5.Name = "tbpgSpatialDomain"
        TreeNode6.Name = "tbpgKeywords"
        TreeNode7.Name = "tbpgAccessConstraints"
        TreeNode8.Name = "tbpgUseconstraints"
        TreeNode9.Name = "tbpgPointOfContact"
        TreeNode10.Name = "tbpgBrowseGraphic"
        TreeNode11.Name = "tbpgDataSetCredit"
        TreeNode12.Name = "tbpgSecurity"
        TreeNode13.Name = "tbpgEnvironment"
        TreeNode14.Name = "tbpgCrossRef"
        TreeNode15.Name = "ndIdentification"
        TreeNode16.Name = "tbpgAttrAccuracy"
        TreeNode17.Name = "tbpgConsistencyReport"
        TreeNode18.Name = "tbpgCompletenessReport"
        TreeNode19.Name = "tbpgPositionalAccuracy"
        TreeNode20.Name = "tbpgLineage"
        TreeNode21.Name = "tbpgCloudCover"
        TreeNode22.Name = "ndDataQuality"
        TreeNode23.Name = "tbpgIndirectSpatialRef"
        TreeNode24.Name = "tbpgDirectSpatialRef"
        TreeNode25.Name = "ndSpatialDataOrganization"
        TreeNode26.Name = "tbpgHorizontalCoord"
        TreeNode27.Name = "tbpgGeodeticModel"
        TreeNode28.Name = "tbpgVerticalCoord"
        TreeNode29.Name = "ndSpatialReference"
        TreeNode30.Name = "tbpgEntitiesOverview"
        TreeNode31.Name = "tbpgEntitiesDetailed"
        TreeNode32.Name = "ndEntityAndAttribute"
        TreeNode33.Name = "tbpgDistribution"
        TreeNode34.Name = "ndDistribution"
        TreeNode35.Name = "tbpgMetadataGeneral"
        TreeNode36.Name = "tbpgMetadataExtensions"
        TreeNode37.Name = "ndMetadataReference"
        Me.trvwCategories.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode15, TreeNode22, TreeNode25, TreeNode29, TreeNode32, TreeNode34, TreeNode37})
        Me.trvwCategories.SelectedImageIndex = 0
        Me.trvwCategories.Size = New System.Drawing.Size(220, 480)
        Me.trvwCategories.TabIndex = 0
        '
        'imglstTreeViewStates
        '
        Me.imglstTreeViewStates.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstTreeViewStates.Images.Add("Required", CType(resources.GetObject("imglstTreeViewStates.Required"), System.Drawing.Image))
        Me.imglstTreeViewStates.Images.Add("Optional", CType(resources.GetObject("imglstTreeViewStates.Optional"), System.Drawing.Image))
        Me.imglstTreeViewStates.Images.Add("PartialRequired", CType(resources.GetObject("imglstTreeViewStates.PartialRequired"), System.Drawing.Image))
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(639, 515)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Location = New System.Drawing.Point(720, 515)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 3
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(801, 515)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblRequiredImage
        '
        Me.lblRequiredImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRequiredImage.ImageIndex = 0
        Me.lblRequiredImage.ImageList = Me.imglstTreeViewStates
        Me.lblRequiredImage.Location = New System.Drawing.Point(12, 518)
        Me.lblRequiredImage.Name = "lblRequiredImage"
        Me.lblRequiredImage.Size = New System.Drawing.Size(16, 16)
        Me.lblRequiredImage.TabIndex = 5
        '
        'lblRequired
        '
        Me.lblRequired.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRequired.AutoSize = True
        Me.lblRequired.Location = New System.Drawing.Point(30, 520)
        Me.lblRequired.Name = "lblRequired"
        Me.lblRequired.Size = New System.Drawing.Size(50, 13)
        Me.lblRequired.TabIndex = 6
        Me.lblRequired.Text = "Required"
        '
        'lblOptionalImage
        '
        Me.lblOptionalImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOptionalImage.ImageIndex = 1
        Me.lblOptionalImage.ImageList = Me.imglstTreeViewStates
        Me.lblOptionalImage.Location = New System.Drawing.Point(96, 518)
        Me.lblOptionalImage.Name = "lblOptionalImage"
        Me.lblOptionalImage.Size = New System.Drawing.Size(16, 16)
        Me.lblOptionalImage.TabIndex = 7
        '
        'lblOptional
        '
        Me.lblOptional.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOptional.AutoSize = True
        Me.lblOptional.Location = New System.Drawing.Point(114, 520)
        Me.lblOptional.Name = "lblOptional"
        Me.lblOptional.Size = New System.Drawing.Size(46, 13)
        Me.lblOptional.TabIndex = 8
        Me.lblOptional.Text = "Optional"
        '
        'lblPartialRequiredImage
        '
        Me.lblPartialRequiredImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPartialRequiredImage.ImageIndex = 2
        Me.lblPartialRequiredImage.ImageList = Me.imglstTreeViewStates
        Me.lblPartialRequiredImage.Location = New System.Drawing.Point(176, 518)
        Me.lblPartialRequiredImage.Name = "lblPartialRequiredImage"
        Me.lblPartialRequiredImage.Size = New System.Drawing.Size(16, 16)
        Me.lblPartialRequiredImage.TabIndex = 9
        '
        'lblPartialRequired
        '
        Me.lblPartialRequired.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPartialRequired.AutoSize = True
        Me.lblPartialRequired.Location = New System.Drawing.Point(194, 520)
        Me.lblPartialRequired.Name = "lblPartialRequired"
        Me.lblPartialRequired.Size = New System.Drawing.Size(80, 13)
        Me.lblPartialRequired.TabIndex = 10
        Me.lblPartialRequired.Text = "Partly Required"
        '
        'tbctrlHiddenPanelsContainer
        '
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgDefault)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgDescription)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgCitation)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgTimePeriod)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgStatus)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgSpatialDomain)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgKeywords)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgAccessConstraints)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgUseconstraints)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgPointOfContact)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgBrowseGraphic)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgDataSetCredit)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgSecurity)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgEnvironment)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgCrossRef)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgAttrAccuracy)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgConsistencyReport)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgCompletenessReport)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgPositionalAccuracy)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgLineage)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgCloudCover)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgIndirectSpatialRef)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgDirectSpatialRef)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgHorizontalCoord)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgGeodeticModel)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgVerticalCoord)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgEntitiesOverview)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgEntitiesDetailed)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgDistribution)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgMetadataGeneral)
        Me.tbctrlHiddenPanelsContainer.Controls.Add(Me.tbpgMetadataExtensions)
        Me.tbctrlHiddenPanelsContainer.Location = New System.Drawing.Point(236, 27)
        Me.tbctrlHiddenPanelsContainer.Name = "tbctrlHiddenPanelsContainer"
        Me.tbctrlHiddenPanelsContainer.SelectedIndex = 0
        Me.tbctrlHiddenPanelsContainer.Size = New System.Drawing.Size(654, 512)
        Me.tbctrlHiddenPanelsContainer.TabIndex = 11
        Me.tbctrlHiddenPanelsContainer.Visible = False
        '
        'tbpgDefault
        '
        Me.tbpgDefault.Controls.Add(Me.pnlDefault)
        Me.tbpgDefault.Location = New System.Drawing.Point(4, 22)
        Me.tbpgDefault.Name = "tbpgDefault"
        Me.tbpgDefault.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgDefault.Size = New System.Drawing.Size(646, 486)
        Me.tbpgDefault.TabIndex = 0
        Me.tbpgDefault.Text = "Default"
        Me.tbpgDefault.UseVisualStyleBackColor = True
        '
        'pnlDefault
        '
        Me.pnlDefault.AutoScroll = True
        Me.pnlDefault.Controls.Add(Me.lblDefaultMessage)
        Me.pnlDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDefault.Location = New System.Drawing.Point(3, 3)
        Me.pnlDefault.Name = "pnlDefault"
        Me.pnlDefault.Size = New System.Drawing.Size(640, 480)
        Me.pnlDefault.TabIndex = 0
        '
        'lblDefaultMessage
        '
        Me.lblDefaultMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDefaultMessage.Location = New System.Drawing.Point(0, 0)
        Me.lblDefaultMessage.Name = "lblDefaultMessage"
        Me.lblDefaultMessage.Size = New System.Drawing.Size(640, 480)
        Me.lblDefaultMessage.TabIndex = 0
        Me.lblDefaultMessage.Text = "Select a category in the list on the left to edit that part of the metadata."
        Me.lblDefaultMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbpgDescription
        '
        Me.tbpgDescription.Controls.Add(Me.pnlDescription)
        Me.tbpgDescription.Location = New System.Drawing.Point(4, 22)
        Me.tbpgDescription.Name = "tbpgDescription"
        Me.tbpgDescription.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgDescription.Size = New System.Drawing.Size(646, 486)
        Me.tbpgDescription.TabIndex = 1
        Me.tbpgDescription.Text = "Description"
        Me.tbpgDescription.UseVisualStyleBackColor = True
        '
        'pnlDescription
        '
        Me.pnlDescription.AutoScroll = True
        Me.pnlDescription.Controls.Add(Me.grpbxAbstract)
        Me.pnlDescription.Controls.Add(Me.grpbxPurpose)
        Me.pnlDescription.Controls.Add(Me.grpbxSuppInfo)
        Me.pnlDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDescription.Location = New System.Drawing.Point(3, 3)
        Me.pnlDescription.Name = "pnlDescription"
        Me.pnlDescription.Size = New System.Drawing.Size(640, 480)
        Me.pnlDescription.TabIndex = 0
        '
        'grpbxAbstract
        '
        Me.grpbxAbstract.Controls.Add(Me.txtbxAbstract)
        Me.grpbxAbstract.Location = New System.Drawing.Point(3, 3)
        Me.grpbxAbstract.Name = "grpbxAbstract"
        Me.grpbxAbstract.Size = New System.Drawing.Size(600, 170)
        Me.grpbxAbstract.TabIndex = 0
        Me.grpbxAbstract.TabStop = False
        Me.grpbxAbstract.Text = "Abstract"
        '
        'txtbxAbstract
        '
        Me.txtbxAbstract.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxAbstract.Location = New System.Drawing.Point(3, 16)
        Me.txtbxAbstract.Multiline = True
        Me.txtbxAbstract.Name = "txtbxAbstract"
        Me.txtbxAbstract.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxAbstract.Size = New System.Drawing.Size(594, 151)
        Me.txtbxAbstract.TabIndex = 0
        '
        'grpbxPurpose
        '
        Me.grpbxPurpose.Controls.Add(Me.txtbxPurpose)
        Me.grpbxPurpose.Location = New System.Drawing.Point(3, 179)
        Me.grpbxPurpose.Name = "grpbxPurpose"
        Me.grpbxPurpose.Size = New System.Drawing.Size(600, 140)
        Me.grpbxPurpose.TabIndex = 1
        Me.grpbxPurpose.TabStop = False
        Me.grpbxPurpose.Text = "Purpose"
        '
        'txtbxPurpose
        '
        Me.txtbxPurpose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxPurpose.Location = New System.Drawing.Point(3, 16)
        Me.txtbxPurpose.Multiline = True
        Me.txtbxPurpose.Name = "txtbxPurpose"
        Me.txtbxPurpose.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxPurpose.Size = New System.Drawing.Size(594, 121)
        Me.txtbxPurpose.TabIndex = 0
        '
        'grpbxSuppInfo
        '
        Me.grpbxSuppInfo.Controls.Add(Me.txtbxSuppInfo)
        Me.grpbxSuppInfo.Location = New System.Drawing.Point(3, 325)
        Me.grpbxSuppInfo.Name = "grpbxSuppInfo"
        Me.grpbxSuppInfo.Size = New System.Drawing.Size(600, 140)
        Me.grpbxSuppInfo.TabIndex = 2
        Me.grpbxSuppInfo.TabStop = False
        Me.grpbxSuppInfo.Text = "Supplemental Information"
        '
        'txtbxSuppInfo
        '
        Me.txtbxSuppInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxSuppInfo.Location = New System.Drawing.Point(3, 16)
        Me.txtbxSuppInfo.Multiline = True
        Me.txtbxSuppInfo.Name = "txtbxSuppInfo"
        Me.txtbxSuppInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxSuppInfo.Size = New System.Drawing.Size(594, 121)
        Me.txtbxSuppInfo.TabIndex = 0
        '
        'tbpgCitation
        '
        Me.tbpgCitation.Controls.Add(Me.pnlCitation)
        Me.tbpgCitation.Location = New System.Drawing.Point(4, 22)
        Me.tbpgCitation.Name = "tbpgCitation"
        Me.tbpgCitation.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgCitation.Size = New System.Drawing.Size(646, 486)
        Me.tbpgCitation.TabIndex = 2
        Me.tbpgCitation.Text = "Citation"
        Me.tbpgCitation.UseVisualStyleBackColor = True
        '
        'pnlCitation
        '
        Me.pnlCitation.AutoScroll = True
        Me.pnlCitation.Controls.Add(Me.btnCitationDetails)
        Me.pnlCitation.Controls.Add(Me.txtbxCitationTitle)
        Me.pnlCitation.Controls.Add(Me.lblCitationTitle)
        Me.pnlCitation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCitation.Location = New System.Drawing.Point(3, 3)
        Me.pnlCitation.Name = "pnlCitation"
        Me.pnlCitation.Size = New System.Drawing.Size(640, 480)
        Me.pnlCitation.TabIndex = 0
        '
        'lblCitationTitle
        '
        Me.lblCitationTitle.AutoSize = True
        Me.lblCitationTitle.Location = New System.Drawing.Point(6, 8)
        Me.lblCitationTitle.Name = "lblCitationTitle"
        Me.lblCitationTitle.Size = New System.Drawing.Size(30, 13)
        Me.lblCitationTitle.TabIndex = 0
        Me.lblCitationTitle.Text = "Title:"
        '
        'txtbxCitationTitle
        '
        Me.txtbxCitationTitle.Location = New System.Drawing.Point(42, 5)
        Me.txtbxCitationTitle.Name = "txtbxCitationTitle"
        Me.txtbxCitationTitle.ReadOnly = True
        Me.txtbxCitationTitle.Size = New System.Drawing.Size(480, 20)
        Me.txtbxCitationTitle.TabIndex = 1
        '
        'btnCitationDetails
        '
        Me.btnCitationDetails.Location = New System.Drawing.Point(528, 3)
        Me.btnCitationDetails.Name = "btnCitationDetails"
        Me.btnCitationDetails.Size = New System.Drawing.Size(75, 23)
        Me.btnCitationDetails.TabIndex = 2
        Me.btnCitationDetails.Text = "Details..."
        Me.btnCitationDetails.UseVisualStyleBackColor = True
        '
        'tbpgTimePeriod
        '
        Me.tbpgTimePeriod.Controls.Add(Me.pnlTimePeriod)
        Me.tbpgTimePeriod.Location = New System.Drawing.Point(4, 22)
        Me.tbpgTimePeriod.Name = "tbpgTimePeriod"
        Me.tbpgTimePeriod.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgTimePeriod.Size = New System.Drawing.Size(646, 486)
        Me.tbpgTimePeriod.TabIndex = 3
        Me.tbpgTimePeriod.Text = "Time Period"
        Me.tbpgTimePeriod.UseVisualStyleBackColor = True
        '
        'pnlTimePeriod
        '
        Me.pnlTimePeriod.AutoScroll = True
        Me.pnlTimePeriod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTimePeriod.Location = New System.Drawing.Point(3, 3)
        Me.pnlTimePeriod.Name = "pnlTimePeriod"
        Me.pnlTimePeriod.Size = New System.Drawing.Size(640, 480)
        Me.pnlTimePeriod.TabIndex = 0
        '
        'tbpgStatus
        '
        Me.tbpgStatus.Controls.Add(Me.pnlStatus)
        Me.tbpgStatus.Location = New System.Drawing.Point(4, 22)
        Me.tbpgStatus.Name = "tbpgStatus"
        Me.tbpgStatus.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgStatus.Size = New System.Drawing.Size(646, 486)
        Me.tbpgStatus.TabIndex = 4
        Me.tbpgStatus.Text = "Status"
        Me.tbpgStatus.UseVisualStyleBackColor = True
        '
        'pnlStatus
        '
        Me.pnlStatus.AutoScroll = True
        Me.pnlStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlStatus.Location = New System.Drawing.Point(3, 3)
        Me.pnlStatus.Name = "pnlStatus"
        Me.pnlStatus.Size = New System.Drawing.Size(640, 480)
        Me.pnlStatus.TabIndex = 0
        '
        'tbpgSpatialDomain
        '
        Me.tbpgSpatialDomain.Controls.Add(Me.pnlSpatialDomain)
        Me.tbpgSpatialDomain.Location = New System.Drawing.Point(4, 22)
        Me.tbpgSpatialDomain.Name = "tbpgSpatialDomain"
        Me.tbpgSpatialDomain.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgSpatialDomain.Size = New System.Drawing.Size(646, 486)
        Me.tbpgSpatialDomain.TabIndex = 5
        Me.tbpgSpatialDomain.Text = "Spatial Domain"
        Me.tbpgSpatialDomain.UseVisualStyleBackColor = True
        '
        'pnlSpatialDomain
        '
        Me.pnlSpatialDomain.AutoScroll = True
        Me.pnlSpatialDomain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSpatialDomain.Location = New System.Drawing.Point(3, 3)
        Me.pnlSpatialDomain.Name = "pnlSpatialDomain"
        Me.pnlSpatialDomain.Size = New System.Drawing.Size(640, 480)
        Me.pnlSpatialDomain.TabIndex = 0
        '
        'tbpgKeywords
        '
        Me.tbpgKeywords.Controls.Add(Me.pnlKeywords)
        Me.tbpgKeywords.Location = New System.Drawing.Point(4, 22)
        Me.tbpgKeywords.Name = "tbpgKeywords"
        Me.tbpgKeywords.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgKeywords.Size = New System.Drawing.Size(646, 486)
        Me.tbpgKeywords.TabIndex = 6
        Me.tbpgKeywords.Text = "Keywords"
        Me.tbpgKeywords.UseVisualStyleBackColor = True
        '
        'pnlKeywords
        '
        Me.pnlKeywords.AutoScroll = True
        Me.pnlKeywords.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlKeywords.Location = New System.Drawing.Point(3, 3)
        Me.pnlKeywords.Name = "pnlKeywords"
        Me.pnlKeywords.Size = New System.Drawing.Size(640, 480)
        Me.pnlKeywords.TabIndex = 0
        '
        'tbpgAccessConstraints
        '
        Me.tbpgAccessConstraints.Controls.Add(Me.pnlAccessConstraints)
        Me.tbpgAccessConstraints.Location = New System.Drawing.Point(4, 22)
        Me.tbpgAccessConstraints.Name = "tbpgAccessConstraints"
        Me.tbpgAccessConstraints.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgAccessConstraints.Size = New System.Drawing.Size(646, 486)
        Me.tbpgAccessConstraints.TabIndex = 7
        Me.tbpgAccessConstraints.Text = "Access Constraints"
        Me.tbpgAccessConstraints.UseVisualStyleBackColor = True
        '
        'pnlAccessConstraints
        '
        Me.pnlAccessConstraints.AutoScroll = True
        Me.pnlAccessConstraints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAccessConstraints.Location = New System.Drawing.Point(3, 3)
        Me.pnlAccessConstraints.Name = "pnlAccessConstraints"
        Me.pnlAccessConstraints.Size = New System.Drawing.Size(640, 480)
        Me.pnlAccessConstraints.TabIndex = 0
        '
        'tbpgUseconstraints
        '
        Me.tbpgUseconstraints.Controls.Add(Me.pnlUseConstraints)
        Me.tbpgUseconstraints.Location = New System.Drawing.Point(4, 22)
        Me.tbpgUseconstraints.Name = "tbpgUseconstraints"
        Me.tbpgUseconstraints.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgUseconstraints.Size = New System.Drawing.Size(646, 486)
        Me.tbpgUseconstraints.TabIndex = 8
        Me.tbpgUseconstraints.Text = "Use Constraints"
        Me.tbpgUseconstraints.UseVisualStyleBackColor = True
        '
        'pnlUseConstraints
        '
        Me.pnlUseConstraints.AutoScroll = True
        Me.pnlUseConstraints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlUseConstraints.Location = New System.Drawing.Point(3, 3)
        Me.pnlUseConstraints.Name = "pnlUseConstraints"
        Me.pnlUseConstraints.Size = New System.Drawing.Size(640, 480)
        Me.pnlUseConstraints.TabIndex = 0
        '
        'tbpgPointOfContact
        '
        Me.tbpgPointOfContact.Controls.Add(Me.pnlPointOfContact)
        Me.tbpgPointOfContact.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPointOfContact.Name = "tbpgPointOfContact"
        Me.tbpgPointOfContact.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgPointOfContact.Size = New System.Drawing.Size(646, 486)
        Me.tbpgPointOfContact.TabIndex = 9
        Me.tbpgPointOfContact.Text = "Point of Contact"
        Me.tbpgPointOfContact.UseVisualStyleBackColor = True
        '
        'pnlPointOfContact
        '
        Me.pnlPointOfContact.AutoScroll = True
        Me.pnlPointOfContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPointOfContact.Location = New System.Drawing.Point(3, 3)
        Me.pnlPointOfContact.Name = "pnlPointOfContact"
        Me.pnlPointOfContact.Size = New System.Drawing.Size(640, 480)
        Me.pnlPointOfContact.TabIndex = 0
        '
        'tbpgBrowseGraphic
        '
        Me.tbpgBrowseGraphic.Controls.Add(Me.pnlBrowseGraphic)
        Me.tbpgBrowseGraphic.Location = New System.Drawing.Point(4, 22)
        Me.tbpgBrowseGraphic.Name = "tbpgBrowseGraphic"
        Me.tbpgBrowseGraphic.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgBrowseGraphic.Size = New System.Drawing.Size(646, 486)
        Me.tbpgBrowseGraphic.TabIndex = 10
        Me.tbpgBrowseGraphic.Text = "Browse Graphic"
        Me.tbpgBrowseGraphic.UseVisualStyleBackColor = True
        '
        'pnlBrowseGraphic
        '
        Me.pnlBrowseGraphic.AutoScroll = True
        Me.pnlBrowseGraphic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBrowseGraphic.Location = New System.Drawing.Point(3, 3)
        Me.pnlBrowseGraphic.Name = "pnlBrowseGraphic"
        Me.pnlBrowseGraphic.Size = New System.Drawing.Size(640, 480)
        Me.pnlBrowseGraphic.TabIndex = 0
        '
        'tbpgDataSetCredit
        '
        Me.tbpgDataSetCredit.Controls.Add(Me.pnlDataSetCredit)
        Me.tbpgDataSetCredit.Location = New System.Drawing.Point(4, 22)
        Me.tbpgDataSetCredit.Name = "tbpgDataSetCredit"
        Me.tbpgDataSetCredit.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgDataSetCredit.Size = New System.Drawing.Size(646, 486)
        Me.tbpgDataSetCredit.TabIndex = 11
        Me.tbpgDataSetCredit.Text = "Data Set Credit"
        Me.tbpgDataSetCredit.UseVisualStyleBackColor = True
        '
        'pnlDataSetCredit
        '
        Me.pnlDataSetCredit.AutoScroll = True
        Me.pnlDataSetCredit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDataSetCredit.Location = New System.Drawing.Point(3, 3)
        Me.pnlDataSetCredit.Name = "pnlDataSetCredit"
        Me.pnlDataSetCredit.Size = New System.Drawing.Size(640, 480)
        Me.pnlDataSetCredit.TabIndex = 0
        '
        'tbpgSecurity
        '
        Me.tbpgSecurity.Controls.Add(Me.pnlSecurity)
        Me.tbpgSecurity.Location = New System.Drawing.Point(4, 22)
        Me.tbpgSecurity.Name = "tbpgSecurity"
        Me.tbpgSecurity.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgSecurity.Size = New System.Drawing.Size(646, 486)
        Me.tbpgSecurity.TabIndex = 12
        Me.tbpgSecurity.Text = "Security"
        Me.tbpgSecurity.UseVisualStyleBackColor = True
        '
        'pnlSecurity
        '
        Me.pnlSecurity.AutoScroll = True
        Me.pnlSecurity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSecurity.Location = New System.Drawing.Point(3, 3)
        Me.pnlSecurity.Name = "pnlSecurity"
        Me.pnlSecurity.Size = New System.Drawing.Size(640, 480)
        Me.pnlSecurity.TabIndex = 0
        '
        'tbpgEnvironment
        '
        Me.tbpgEnvironment.Controls.Add(Me.pnlEnvironment)
        Me.tbpgEnvironment.Location = New System.Drawing.Point(4, 22)
        Me.tbpgEnvironment.Name = "tbpgEnvironment"
        Me.tbpgEnvironment.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgEnvironment.Size = New System.Drawing.Size(646, 486)
        Me.tbpgEnvironment.TabIndex = 13
        Me.tbpgEnvironment.Text = "Native Environment"
        Me.tbpgEnvironment.UseVisualStyleBackColor = True
        '
        'pnlEnvironment
        '
        Me.pnlEnvironment.AutoScroll = True
        Me.pnlEnvironment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEnvironment.Location = New System.Drawing.Point(3, 3)
        Me.pnlEnvironment.Name = "pnlEnvironment"
        Me.pnlEnvironment.Size = New System.Drawing.Size(640, 480)
        Me.pnlEnvironment.TabIndex = 0
        '
        'tbpgCrossRef
        '
        Me.tbpgCrossRef.Controls.Add(Me.pnlCrossRef)
        Me.tbpgCrossRef.Location = New System.Drawing.Point(4, 22)
        Me.tbpgCrossRef.Name = "tbpgCrossRef"
        Me.tbpgCrossRef.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgCrossRef.Size = New System.Drawing.Size(646, 486)
        Me.tbpgCrossRef.TabIndex = 14
        Me.tbpgCrossRef.Text = "Cross Reference"
        Me.tbpgCrossRef.UseVisualStyleBackColor = True
        '
        'pnlCrossRef
        '
        Me.pnlCrossRef.AutoScroll = True
        Me.pnlCrossRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCrossRef.Location = New System.Drawing.Point(3, 3)
        Me.pnlCrossRef.Name = "pnlCrossRef"
        Me.pnlCrossRef.Size = New System.Drawing.Size(640, 480)
        Me.pnlCrossRef.TabIndex = 0
        '
        'tbpgAttrAccuracy
        '
        Me.tbpgAttrAccuracy.Controls.Add(Me.pnlAttrAccuracy)
        Me.tbpgAttrAccuracy.Location = New System.Drawing.Point(4, 22)
        Me.tbpgAttrAccuracy.Name = "tbpgAttrAccuracy"
        Me.tbpgAttrAccuracy.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgAttrAccuracy.Size = New System.Drawing.Size(646, 486)
        Me.tbpgAttrAccuracy.TabIndex = 15
        Me.tbpgAttrAccuracy.Text = "Attribute Accuracy"
        Me.tbpgAttrAccuracy.UseVisualStyleBackColor = True
        '
        'pnlAttrAccuracy
        '
        Me.pnlAttrAccuracy.AutoScroll = True
        Me.pnlAttrAccuracy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAttrAccuracy.Location = New System.Drawing.Point(3, 3)
        Me.pnlAttrAccuracy.Name = "pnlAttrAccuracy"
        Me.pnlAttrAccuracy.Size = New System.Drawing.Size(640, 480)
        Me.pnlAttrAccuracy.TabIndex = 0
        '
        'tbpgConsistencyReport
        '
        Me.tbpgConsistencyReport.Controls.Add(Me.pnlConsistencyReport)
        Me.tbpgConsistencyReport.Location = New System.Drawing.Point(4, 22)
        Me.tbpgConsistencyReport.Name = "tbpgConsistencyReport"
        Me.tbpgConsistencyReport.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgConsistencyReport.Size = New System.Drawing.Size(646, 486)
        Me.tbpgConsistencyReport.TabIndex = 16
        Me.tbpgConsistencyReport.Text = "Logical Consistency"
        Me.tbpgConsistencyReport.UseVisualStyleBackColor = True
        '
        'pnlConsistencyReport
        '
        Me.pnlConsistencyReport.AutoScroll = True
        Me.pnlConsistencyReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConsistencyReport.Location = New System.Drawing.Point(3, 3)
        Me.pnlConsistencyReport.Name = "pnlConsistencyReport"
        Me.pnlConsistencyReport.Size = New System.Drawing.Size(640, 480)
        Me.pnlConsistencyReport.TabIndex = 0
        '
        'tbpgCompletenessReport
        '
        Me.tbpgCompletenessReport.Controls.Add(Me.pnlCompletenessReport)
        Me.tbpgCompletenessReport.Location = New System.Drawing.Point(4, 22)
        Me.tbpgCompletenessReport.Name = "tbpgCompletenessReport"
        Me.tbpgCompletenessReport.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgCompletenessReport.Size = New System.Drawing.Size(646, 486)
        Me.tbpgCompletenessReport.TabIndex = 17
        Me.tbpgCompletenessReport.Text = "Completeness"
        Me.tbpgCompletenessReport.UseVisualStyleBackColor = True
        '
        'pnlCompletenessReport
        '
        Me.pnlCompletenessReport.AutoScroll = True
        Me.pnlCompletenessReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCompletenessReport.Location = New System.Drawing.Point(3, 3)
        Me.pnlCompletenessReport.Name = "pnlCompletenessReport"
        Me.pnlCompletenessReport.Size = New System.Drawing.Size(640, 480)
        Me.pnlCompletenessReport.TabIndex = 0
        '
        'tbpgPositionalAccuracy
        '
        Me.tbpgPositionalAccuracy.Controls.Add(Me.pnlPositionalAccuracy)
        Me.tbpgPositionalAccuracy.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPositionalAccuracy.Name = "tbpgPositionalAccuracy"
        Me.tbpgPositionalAccuracy.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgPositionalAccuracy.Size = New System.Drawing.Size(646, 486)
        Me.tbpgPositionalAccuracy.TabIndex = 18
        Me.tbpgPositionalAccuracy.Text = "Positional Accuracy"
        Me.tbpgPositionalAccuracy.UseVisualStyleBackColor = True
        '
        'pnlPositionalAccuracy
        '
        Me.pnlPositionalAccuracy.AutoScroll = True
        Me.pnlPositionalAccuracy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPositionalAccuracy.Location = New System.Drawing.Point(3, 3)
        Me.pnlPositionalAccuracy.Name = "pnlPositionalAccuracy"
        Me.pnlPositionalAccuracy.Size = New System.Drawing.Size(640, 480)
        Me.pnlPositionalAccuracy.TabIndex = 0
        '
        'tbpgLineage
        '
        Me.tbpgLineage.Controls.Add(Me.pnlLineage)
        Me.tbpgLineage.Location = New System.Drawing.Point(4, 22)
        Me.tbpgLineage.Name = "tbpgLineage"
        Me.tbpgLineage.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgLineage.Size = New System.Drawing.Size(646, 486)
        Me.tbpgLineage.TabIndex = 19
        Me.tbpgLineage.Text = "Lineage"
        Me.tbpgLineage.UseVisualStyleBackColor = True
        '
        'pnlLineage
        '
        Me.pnlLineage.AutoScroll = True
        Me.pnlLineage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLineage.Location = New System.Drawing.Point(3, 3)
        Me.pnlLineage.Name = "pnlLineage"
        Me.pnlLineage.Size = New System.Drawing.Size(640, 480)
        Me.pnlLineage.TabIndex = 0
        '
        'tbpgCloudCover
        '
        Me.tbpgCloudCover.Controls.Add(Me.pnlCloudCover)
        Me.tbpgCloudCover.Location = New System.Drawing.Point(4, 22)
        Me.tbpgCloudCover.Name = "tbpgCloudCover"
        Me.tbpgCloudCover.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgCloudCover.Size = New System.Drawing.Size(646, 486)
        Me.tbpgCloudCover.TabIndex = 20
        Me.tbpgCloudCover.Text = "Cloud Cover"
        Me.tbpgCloudCover.UseVisualStyleBackColor = True
        '
        'pnlCloudCover
        '
        Me.pnlCloudCover.AutoScroll = True
        Me.pnlCloudCover.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCloudCover.Location = New System.Drawing.Point(3, 3)
        Me.pnlCloudCover.Name = "pnlCloudCover"
        Me.pnlCloudCover.Size = New System.Drawing.Size(640, 480)
        Me.pnlCloudCover.TabIndex = 0
        '
        'tbpgIndirectSpatialRef
        '
        Me.tbpgIndirectSpatialRef.Controls.Add(Me.pnlIndirectSpatialRef)
        Me.tbpgIndirectSpatialRef.Location = New System.Drawing.Point(4, 22)
        Me.tbpgIndirectSpatialRef.Name = "tbpgIndirectSpatialRef"
        Me.tbpgIndirectSpatialRef.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgIndirectSpatialRef.Size = New System.Drawing.Size(646, 486)
        Me.tbpgIndirectSpatialRef.TabIndex = 21
        Me.tbpgIndirectSpatialRef.Text = "Indirect Spatial Reference"
        Me.tbpgIndirectSpatialRef.UseVisualStyleBackColor = True
        '
        'pnlIndirectSpatialRef
        '
        Me.pnlIndirectSpatialRef.AutoScroll = True
        Me.pnlIndirectSpatialRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlIndirectSpatialRef.Location = New System.Drawing.Point(3, 3)
        Me.pnlIndirectSpatialRef.Name = "pnlIndirectSpatialRef"
        Me.pnlIndirectSpatialRef.Size = New System.Drawing.Size(640, 480)
        Me.pnlIndirectSpatialRef.TabIndex = 0
        '
        'tbpgDirectSpatialRef
        '
        Me.tbpgDirectSpatialRef.Controls.Add(Me.pnlDirectSpatialRef)
        Me.tbpgDirectSpatialRef.Location = New System.Drawing.Point(4, 22)
        Me.tbpgDirectSpatialRef.Name = "tbpgDirectSpatialRef"
        Me.tbpgDirectSpatialRef.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgDirectSpatialRef.Size = New System.Drawing.Size(646, 486)
        Me.tbpgDirectSpatialRef.TabIndex = 22
        Me.tbpgDirectSpatialRef.Text = "Direct Spatial Reference"
        Me.tbpgDirectSpatialRef.UseVisualStyleBackColor = True
        '
        'pnlDirectSpatialRef
        '
        Me.pnlDirectSpatialRef.AutoScroll = True
        Me.pnlDirectSpatialRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDirectSpatialRef.Location = New System.Drawing.Point(3, 3)
        Me.pnlDirectSpatialRef.Name = "pnlDirectSpatialRef"
        Me.pnlDirectSpatialRef.Size = New System.Drawing.Size(640, 480)
        Me.pnlDirectSpatialRef.TabIndex = 0
        '
        'tbpgHorizontalCoord
        '
        Me.tbpgHorizontalCoord.Controls.Add(Me.pnlHorizontalCoordSystem)
        Me.tbpgHorizontalCoord.Location = New System.Drawing.Point(4, 22)
        Me.tbpgHorizontalCoord.Name = "tbpgHorizontalCoord"
        Me.tbpgHorizontalCoord.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgHorizontalCoord.Size = New System.Drawing.Size(646, 486)
        Me.tbpgHorizontalCoord.TabIndex = 23
        Me.tbpgHorizontalCoord.Text = "Horizontal Coordinate System"
        Me.tbpgHorizontalCoord.UseVisualStyleBackColor = True
        '
        'pnlHorizontalCoordSystem
        '
        Me.pnlHorizontalCoordSystem.AutoScroll = True
        Me.pnlHorizontalCoordSystem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHorizontalCoordSystem.Location = New System.Drawing.Point(3, 3)
        Me.pnlHorizontalCoordSystem.Name = "pnlHorizontalCoordSystem"
        Me.pnlHorizontalCoordSystem.Size = New System.Drawing.Size(640, 480)
        Me.pnlHorizontalCoordSystem.TabIndex = 0
        '
        'tbpgGeodeticModel
        '
        Me.tbpgGeodeticModel.Controls.Add(Me.pnlGeodeticModel)
        Me.tbpgGeodeticModel.Location = New System.Drawing.Point(4, 22)
        Me.tbpgGeodeticModel.Name = "tbpgGeodeticModel"
        Me.tbpgGeodeticModel.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgGeodeticModel.Size = New System.Drawing.Size(646, 486)
        Me.tbpgGeodeticModel.TabIndex = 24
        Me.tbpgGeodeticModel.Text = "Geodetic Model"
        Me.tbpgGeodeticModel.UseVisualStyleBackColor = True
        '
        'pnlGeodeticModel
        '
        Me.pnlGeodeticModel.AutoScroll = True
        Me.pnlGeodeticModel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGeodeticModel.Location = New System.Drawing.Point(3, 3)
        Me.pnlGeodeticModel.Name = "pnlGeodeticModel"
        Me.pnlGeodeticModel.Size = New System.Drawing.Size(640, 480)
        Me.pnlGeodeticModel.TabIndex = 0
        '
        'tbpgVerticalCoord
        '
        Me.tbpgVerticalCoord.Controls.Add(Me.pnlVerticalCoordSystem)
        Me.tbpgVerticalCoord.Location = New System.Drawing.Point(4, 22)
        Me.tbpgVerticalCoord.Name = "tbpgVerticalCoord"
        Me.tbpgVerticalCoord.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgVerticalCoord.Size = New System.Drawing.Size(646, 486)
        Me.tbpgVerticalCoord.TabIndex = 25
        Me.tbpgVerticalCoord.Text = "Vertical Coordinate System"
        Me.tbpgVerticalCoord.UseVisualStyleBackColor = True
        '
        'pnlVerticalCoordSystem
        '
        Me.pnlVerticalCoordSystem.AutoScroll = True
        Me.pnlVerticalCoordSystem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlVerticalCoordSystem.Location = New System.Drawing.Point(3, 3)
        Me.pnlVerticalCoordSystem.Name = "pnlVerticalCoordSystem"
        Me.pnlVerticalCoordSystem.Size = New System.Drawing.Size(640, 480)
        Me.pnlVerticalCoordSystem.TabIndex = 0
        '
        'tbpgEntitiesOverview
        '
        Me.tbpgEntitiesOverview.Controls.Add(Me.pnlEntitiesOverview)
        Me.tbpgEntitiesOverview.Location = New System.Drawing.Point(4, 22)
        Me.tbpgEntitiesOverview.Name = "tbpgEntitiesOverview"
        Me.tbpgEntitiesOverview.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgEntitiesOverview.Size = New System.Drawing.Size(646, 486)
        Me.tbpgEntitiesOverview.TabIndex = 26
        Me.tbpgEntitiesOverview.Text = "Overview"
        Me.tbpgEntitiesOverview.UseVisualStyleBackColor = True
        '
        'pnlEntitiesOverview
        '
        Me.pnlEntitiesOverview.AutoScroll = True
        Me.pnlEntitiesOverview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEntitiesOverview.Location = New System.Drawing.Point(3, 3)
        Me.pnlEntitiesOverview.Name = "pnlEntitiesOverview"
        Me.pnlEntitiesOverview.Size = New System.Drawing.Size(640, 480)
        Me.pnlEntitiesOverview.TabIndex = 0
        '
        'tbpgEntitiesDetailed
        '
        Me.tbpgEntitiesDetailed.Controls.Add(Me.pnlEntitiesDetailed)
        Me.tbpgEntitiesDetailed.Location = New System.Drawing.Point(4, 22)
        Me.tbpgEntitiesDetailed.Name = "tbpgEntitiesDetailed"
        Me.tbpgEntitiesDetailed.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgEntitiesDetailed.Size = New System.Drawing.Size(646, 486)
        Me.tbpgEntitiesDetailed.TabIndex = 27
        Me.tbpgEntitiesDetailed.Text = "Detailed"
        Me.tbpgEntitiesDetailed.UseVisualStyleBackColor = True
        '
        'pnlEntitiesDetailed
        '
        Me.pnlEntitiesDetailed.AutoScroll = True
        Me.pnlEntitiesDetailed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEntitiesDetailed.Location = New System.Drawing.Point(3, 3)
        Me.pnlEntitiesDetailed.Name = "pnlEntitiesDetailed"
        Me.pnlEntitiesDetailed.Size = New System.Drawing.Size(640, 480)
        Me.pnlEntitiesDetailed.TabIndex = 0
        '
        'tbpgDistribution
        '
        Me.tbpgDistribution.Controls.Add(Me.pnlDistribution)
        Me.tbpgDistribution.Location = New System.Drawing.Point(4, 22)
        Me.tbpgDistribution.Name = "tbpgDistribution"
        Me.tbpgDistribution.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgDistribution.Size = New System.Drawing.Size(646, 486)
        Me.tbpgDistribution.TabIndex = 28
        Me.tbpgDistribution.Text = "Distribution"
        Me.tbpgDistribution.UseVisualStyleBackColor = True
        '
        'pnlDistribution
        '
        Me.pnlDistribution.AutoScroll = True
        Me.pnlDistribution.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDistribution.Location = New System.Drawing.Point(3, 3)
        Me.pnlDistribution.Name = "pnlDistribution"
        Me.pnlDistribution.Size = New System.Drawing.Size(640, 480)
        Me.pnlDistribution.TabIndex = 0
        '
        'tbpgMetadataGeneral
        '
        Me.tbpgMetadataGeneral.Controls.Add(Me.pnlMetadataGeneral)
        Me.tbpgMetadataGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tbpgMetadataGeneral.Name = "tbpgMetadataGeneral"
        Me.tbpgMetadataGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgMetadataGeneral.Size = New System.Drawing.Size(646, 486)
        Me.tbpgMetadataGeneral.TabIndex = 29
        Me.tbpgMetadataGeneral.Text = "General"
        Me.tbpgMetadataGeneral.UseVisualStyleBackColor = True
        '
        'pnlMetadataGeneral
        '
        Me.pnlMetadataGeneral.AutoScroll = True
        Me.pnlMetadataGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMetadataGeneral.Location = New System.Drawing.Point(3, 3)
        Me.pnlMetadataGeneral.Name = "pnlMetadataGeneral"
        Me.pnlMetadataGeneral.Size = New System.Drawing.Size(640, 480)
        Me.pnlMetadataGeneral.TabIndex = 0
        '
        'tbpgMetadataExtensions
        '
        Me.tbpgMetadataExtensions.Controls.Add(Me.pnlMetadataExtensions)
        Me.tbpgMetadataExtensions.Location = New System.Drawing.Point(4, 22)
        Me.tbpgMetadataExtensions.Name = "tbpgMetadataExtensions"
        Me.tbpgMetadataExtensions.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgMetadataExtensions.Size = New System.Drawing.Size(646, 486)
        Me.tbpgMetadataExtensions.TabIndex = 30
        Me.tbpgMetadataExtensions.Text = "Extensions"
        Me.tbpgMetadataExtensions.UseVisualStyleBackColor = True
        '
        'pnlMetadataExtensions
        '
        Me.pnlMetadataExtensions.AutoScroll = True
        Me.pnlMetadataExtensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMetadataExtensions.Location = New System.Drawing.Point(3, 3)
        Me.pnlMetadataExtensions.Name = "pnlMetadataExtensions"
        Me.pnlMetadataExtensions.Size = New System.Drawing.Size(640, 480)
        Me.pnlMetadataExtensions.TabIndex = 0
        '
        'frmEditMetadata
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(888, 550)
        Me.Controls.Add(Me.tbctrlHiddenPanelsContainer)
        Me.Controls.Add(Me.lblPartialRequired)
        Me.Controls.Add(Me.lblPartialRequiredImage)
        Me.Controls.Add(Me.lblOptional)
        Me.Controls.Add(Me.lblOptionalImage)
        Me.Controls.Add(Me.lblRequired)
        Me.Controls.Add(Me.lblRequiredImage)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.spltcntrMain)
        Me.Controls.Add(Me.mnustrpMain)
        Me.MainMenuStrip = Me.mnustrpMain
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "frmEditMetadata"
        Me.ShowIcon = False
        Me.Text = "Edit Metadata"
        '
        'The panels' contents, one section at a time (frmEditMetadata.<Section>.Designer.vb)
        '
        InitializeIdentificationPanels()
        InitializeDataQualityPanels()
        InitializeSpatialPanels()
        InitializeEntityPanels()
        InitializeDistributionPanels()
        Me.mnustrpMain.ResumeLayout(False)
        Me.mnustrpMain.PerformLayout()
        Me.spltcntrMain.Panel1.ResumeLayout(False)
        Me.spltcntrMain.ResumeLayout(False)
        Me.tbctrlHiddenPanelsContainer.ResumeLayout(False)
        Me.grpbxAbstract.ResumeLayout(False)
        Me.grpbxAbstract.PerformLayout()
        Me.grpbxPurpose.ResumeLayout(False)
        Me.grpbxPurpose.PerformLayout()
        Me.grpbxSuppInfo.ResumeLayout(False)
        Me.grpbxSuppInfo.PerformLayout()
        Me.tbpgDefault.ResumeLayout(False)
        Me.pnlDefault.ResumeLayout(False)
        Me.pnlDefault.PerformLayout()
        Me.tbpgDescription.ResumeLayout(False)
        Me.pnlDescription.ResumeLayout(False)
        Me.pnlDescription.PerformLayout()
        Me.tbpgCitation.ResumeLayout(False)
        Me.pnlCitation.ResumeLayout(False)
        Me.pnlCitation.PerformLayout()
        Me.tbpgTimePeriod.ResumeLayout(False)
        Me.pnlTimePeriod.ResumeLayout(False)
        Me.pnlTimePeriod.PerformLayout()
        Me.tbpgStatus.ResumeLayout(False)
        Me.pnlStatus.ResumeLayout(False)
        Me.pnlStatus.PerformLayout()
        Me.tbpgSpatialDomain.ResumeLayout(False)
        Me.pnlSpatialDomain.ResumeLayout(False)
        Me.pnlSpatialDomain.PerformLayout()
        Me.tbpgKeywords.ResumeLayout(False)
        Me.pnlKeywords.ResumeLayout(False)
        Me.pnlKeywords.PerformLayout()
        Me.tbpgAccessConstraints.ResumeLayout(False)
        Me.pnlAccessConstraints.ResumeLayout(False)
        Me.pnlAccessConstraints.PerformLayout()
        Me.tbpgUseconstraints.ResumeLayout(False)
        Me.pnlUseConstraints.ResumeLayout(False)
        Me.pnlUseConstraints.PerformLayout()
        Me.tbpgPointOfContact.ResumeLayout(False)
        Me.pnlPointOfContact.ResumeLayout(False)
        Me.pnlPointOfContact.PerformLayout()
        Me.tbpgBrowseGraphic.ResumeLayout(False)
        Me.pnlBrowseGraphic.ResumeLayout(False)
        Me.pnlBrowseGraphic.PerformLayout()
        Me.tbpgDataSetCredit.ResumeLayout(False)
        Me.pnlDataSetCredit.ResumeLayout(False)
        Me.pnlDataSetCredit.PerformLayout()
        Me.tbpgSecurity.ResumeLayout(False)
        Me.pnlSecurity.ResumeLayout(False)
        Me.pnlSecurity.PerformLayout()
        Me.tbpgEnvironment.ResumeLayout(False)
        Me.pnlEnvironment.ResumeLayout(False)
        Me.pnlEnvironment.PerformLayout()
        Me.tbpgCrossRef.ResumeLayout(False)
        Me.pnlCrossRef.ResumeLayout(False)
        Me.pnlCrossRef.PerformLayout()
        Me.tbpgAttrAccuracy.ResumeLayout(False)
        Me.pnlAttrAccuracy.ResumeLayout(False)
        Me.pnlAttrAccuracy.PerformLayout()
        Me.tbpgConsistencyReport.ResumeLayout(False)
        Me.pnlConsistencyReport.ResumeLayout(False)
        Me.pnlConsistencyReport.PerformLayout()
        Me.tbpgCompletenessReport.ResumeLayout(False)
        Me.pnlCompletenessReport.ResumeLayout(False)
        Me.pnlCompletenessReport.PerformLayout()
        Me.tbpgPositionalAccuracy.ResumeLayout(False)
        Me.pnlPositionalAccuracy.ResumeLayout(False)
        Me.pnlPositionalAccuracy.PerformLayout()
        Me.tbpgLineage.ResumeLayout(False)
        Me.pnlLineage.ResumeLayout(False)
        Me.pnlLineage.PerformLayout()
        Me.tbpgCloudCover.ResumeLayout(False)
        Me.pnlCloudCover.ResumeLayout(False)
        Me.pnlCloudCover.PerformLayout()
        Me.tbpgIndirectSpatialRef.ResumeLayout(False)
        Me.pnlIndirectSpatialRef.ResumeLayout(False)
        Me.pnlIndirectSpatialRef.PerformLayout()
        Me.tbpgDirectSpatialRef.ResumeLayout(False)
        Me.pnlDirectSpatialRef.ResumeLayout(False)
        Me.pnlDirectSpatialRef.PerformLayout()
        Me.tbpgHorizontalCoord.ResumeLayout(False)
        Me.pnlHorizontalCoordSystem.ResumeLayout(False)
        Me.pnlHorizontalCoordSystem.PerformLayout()
        Me.tbpgGeodeticModel.ResumeLayout(False)
        Me.pnlGeodeticModel.ResumeLayout(False)
        Me.pnlGeodeticModel.PerformLayout()
        Me.tbpgVerticalCoord.ResumeLayout(False)
        Me.pnlVerticalCoordSystem.ResumeLayout(False)
        Me.pnlVerticalCoordSystem.PerformLayout()
        Me.tbpgEntitiesOverview.ResumeLayout(False)
        Me.pnlEntitiesOverview.ResumeLayout(False)
        Me.pnlEntitiesOverview.PerformLayout()
        Me.tbpgEntitiesDetailed.ResumeLayout(False)
        Me.pnlEntitiesDetailed.ResumeLayout(False)
        Me.pnlEntitiesDetailed.PerformLayout()
        Me.tbpgDistribution.ResumeLayout(False)
        Me.pnlDistribution.ResumeLayout(False)
        Me.pnlDistribution.PerformLayout()
        Me.tbpgMetadataGeneral.ResumeLayout(False)
        Me.pnlMetadataGeneral.ResumeLayout(False)
        Me.pnlMetadataGeneral.PerformLayout()
        Me.tbpgMetadataExtensions.ResumeLayout(False)
        Me.pnlMetadataExtensions.ResumeLayout(False)
        Me.pnlMetadataExtensions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' Each section lays out the contents of its panels in its own piece,
    ''' frmEditMetadata.<Section>.Designer.vb. InitializeComponent calls them once every tab page
    ''' and panel exists, while the panels' layout is suspended.
    ''' </summary>
    Partial Private Sub InitializeIdentificationPanels()
    End Sub
    Partial Private Sub InitializeDataQualityPanels()
    End Sub
    Partial Private Sub InitializeSpatialPanels()
    End Sub
    Partial Private Sub InitializeEntityPanels()
    End Sub
    Partial Private Sub InitializeDistributionPanels()
    End Sub


    Friend WithEvents spltcntrMain As System.Windows.Forms.SplitContainer
    Friend WithEvents trvwCategories As System.Windows.Forms.TreeView
    Friend WithEvents imglstTreeViewStates As System.Windows.Forms.ImageList
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblRequired As System.Windows.Forms.Label
    Friend WithEvents lblOptional As System.Windows.Forms.Label
    Friend WithEvents lblPartialRequired As System.Windows.Forms.Label
    Friend WithEvents lblRequiredImage As System.Windows.Forms.Label
    Friend WithEvents lblOptionalImage As System.Windows.Forms.Label
    Friend WithEvents lblPartialRequiredImage As System.Windows.Forms.Label
    Friend WithEvents tbctrlHiddenPanelsContainer As System.Windows.Forms.TabControl
    Friend WithEvents tbpgDefault As System.Windows.Forms.TabPage
    Friend WithEvents pnlDefault As System.Windows.Forms.Panel
    Friend WithEvents lblDefaultMessage As System.Windows.Forms.Label
    Friend WithEvents tbpgDescription As System.Windows.Forms.TabPage
    Friend WithEvents pnlDescription As System.Windows.Forms.Panel
    Friend WithEvents tbpgCitation As System.Windows.Forms.TabPage
    Friend WithEvents pnlCitation As System.Windows.Forms.Panel
    Friend WithEvents tbpgTimePeriod As System.Windows.Forms.TabPage
    Friend WithEvents pnlTimePeriod As System.Windows.Forms.Panel
    Friend WithEvents tbpgStatus As System.Windows.Forms.TabPage
    Friend WithEvents pnlStatus As System.Windows.Forms.Panel
    Friend WithEvents tbpgSpatialDomain As System.Windows.Forms.TabPage
    Friend WithEvents pnlSpatialDomain As System.Windows.Forms.Panel
    Friend WithEvents tbpgKeywords As System.Windows.Forms.TabPage
    Friend WithEvents pnlKeywords As System.Windows.Forms.Panel
    Friend WithEvents tbpgAccessConstraints As System.Windows.Forms.TabPage
    Friend WithEvents pnlAccessConstraints As System.Windows.Forms.Panel
    Friend WithEvents tbpgUseconstraints As TabPage
    Friend WithEvents pnlUseConstraints As Panel
    Friend WithEvents tbpgPointOfContact As TabPage
    Friend WithEvents pnlPointOfContact As Panel
    Friend WithEvents tbpgBrowseGraphic As TabPage
    Friend WithEvents pnlBrowseGraphic As Panel
    Friend WithEvents tbpgDataSetCredit As TabPage
    Friend WithEvents pnlDataSetCredit As Panel
    Friend WithEvents tbpgSecurity As TabPage
    Friend WithEvents pnlSecurity As Panel
    Friend WithEvents tbpgEnvironment As TabPage
    Friend WithEvents pnlEnvironment As Panel
    Friend WithEvents tbpgCrossRef As TabPage
    Friend WithEvents pnlCrossRef As Panel
    Friend WithEvents tbpgAttrAccuracy As TabPage
    Friend WithEvents pnlAttrAccuracy As Panel
    Friend WithEvents tbpgConsistencyReport As TabPage
    Friend WithEvents pnlConsistencyReport As Panel
    Friend WithEvents tbpgCompletenessReport As TabPage
    Friend WithEvents pnlCompletenessReport As Panel
    Friend WithEvents tbpgPositionalAccuracy As TabPage
    Friend WithEvents pnlPositionalAccuracy As Panel
    Friend WithEvents tbpgLineage As TabPage
    Friend WithEvents pnlLineage As Panel
    Friend WithEvents tbpgCloudCover As TabPage
    Friend WithEvents pnlCloudCover As Panel
    Friend WithEvents tbpgIndirectSpatialRef As TabPage
    Friend WithEvents pnlIndirectSpatialRef As Panel
    Friend WithEvents tbpgDirectSpatialRef As TabPage
    Friend WithEvents pnlDirectSpatialRef As Panel
    Friend WithEvents tbpgGeodeticModel As TabPage
    Friend WithEvents pnlGeodeticModel As Panel
    Friend WithEvents tbpgHorizontalCoord As TabPage
    Friend WithEvents pnlHorizontalCoordSystem As Panel
    Friend WithEvents tbpgVerticalCoord As TabPage
    Friend WithEvents pnlVerticalCoordSystem As Panel
    Friend WithEvents tbpgEntitiesDetailed As TabPage
    Friend WithEvents pnlEntitiesDetailed As Panel
    Friend WithEvents tbpgDistribution As TabPage
    Friend WithEvents pnlDistribution As Panel
    Friend WithEvents tbpgMetadataGeneral As TabPage
    Friend WithEvents pnlMetadataGeneral As Panel
    Friend WithEvents tbpgMetadataExtensions As TabPage
    Friend WithEvents pnlMetadataExtensions As Panel
    Friend WithEvents grpbxPurpose As GroupBox
    Friend WithEvents txtbxPurpose As TextBox
    Friend WithEvents grpbxAbstract As GroupBox
    Friend WithEvents txtbxAbstract As TextBox
    Friend WithEvents grpbxSuppInfo As GroupBox
    Friend WithEvents txtbxSuppInfo As TextBox
    Friend WithEvents lblProgress As Label
    Friend WithEvents cmbxProgress As ComboBox
    Friend WithEvents cmbxUpdateFreq As ComboBox
    Friend WithEvents lblUpdateFreq As Label
    Friend WithEvents rdobtnSingleDateTime As RadioButton
    Friend WithEvents rdobtnMultipleDateTime As RadioButton
    Friend WithEvents rdobtnRangeDateTime As RadioButton
    Friend WithEvents lblCurrentDateTime As Label
    Friend WithEvents lblMultTime As Label
    Friend WithEvents lblMultDate As Label
    Friend WithEvents grpbxBounding As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxWestBound As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSouthBound As System.Windows.Forms.TextBox
    Friend WithEvents lblNorthBound As System.Windows.Forms.Label
    Friend WithEvents txtbxNorthBound As System.Windows.Forms.TextBox
    Friend WithEvents txtbxEastBound As System.Windows.Forms.TextBox
    Friend WithEvents lblEastBound As System.Windows.Forms.Label
    Friend WithEvents lblWestBound As System.Windows.Forms.Label
    Friend WithEvents lblSouthBound As System.Windows.Forms.Label
    Friend WithEvents grpbxGPolygons As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxOuterGring As System.Windows.Forms.GroupBox
    Friend WithEvents lblGRingLat As System.Windows.Forms.Label
    Friend WithEvents txtbxGRingLatitude As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrGPoint As System.Windows.Forms.Label
    Friend WithEvents grpbxExclusionGRings As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxExclusionGRingPoints As System.Windows.Forms.GroupBox
    Friend WithEvents lblExGringPointLong As System.Windows.Forms.Label
    Friend WithEvents txtbxExGringPointLong As System.Windows.Forms.TextBox
    Friend WithEvents lblExGpointLat As System.Windows.Forms.Label
    Friend WithEvents txtbxExGringPointLat As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrExGringPoint As System.Windows.Forms.Label
    Friend WithEvents lblCurrExPoly As System.Windows.Forms.Label
    Friend WithEvents lblGRingLongitude As System.Windows.Forms.Label
    Friend WithEvents txtbxGRingLongitude As System.Windows.Forms.TextBox
    Friend WithEvents grpbxAccessConstraints As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxAccessConstraints As System.Windows.Forms.TextBox
    Friend WithEvents grpbxUseConstraints As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxUseConstraints As System.Windows.Forms.TextBox
    Friend WithEvents cmbxGraphicFileType As System.Windows.Forms.ComboBox
    Friend WithEvents lblGraphicFileType As System.Windows.Forms.Label
    Friend WithEvents txtbxGraphicFilename As System.Windows.Forms.TextBox
    Friend WithEvents lblGraphicFilename As System.Windows.Forms.Label
    Friend WithEvents txtbxGraphicDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblGraphicDescription As System.Windows.Forms.Label
    Friend WithEvents lblCurrGraphic As System.Windows.Forms.Label
    Friend WithEvents grpbxDataCredit As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxDataCredit As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSecurityClassificationSystem As System.Windows.Forms.TextBox
    Friend WithEvents lblSecClassificationSystem As System.Windows.Forms.Label
    Friend WithEvents txtbxSecHandlingDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblSecHandlingDesc As System.Windows.Forms.Label
    Friend WithEvents cmbxSecurityClassification As System.Windows.Forms.ComboBox
    Friend WithEvents lblSecClassification As System.Windows.Forms.Label
    Friend WithEvents mnustrpMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewXMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOpenXMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpenGISMetadataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuShowInMetadataViewerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpbxDataSetEnvironment As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxDataSetEnvironment As System.Windows.Forms.TextBox
    Friend WithEvents grpbxCrossRefCitations As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCrossRefTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblCrossRefTitle As System.Windows.Forms.Label
    Friend WithEvents lblCurrCrossRef As System.Windows.Forms.Label
    Friend WithEvents btnCrossRefDetails As System.Windows.Forms.Button
    Friend WithEvents btnCitationDetails As System.Windows.Forms.Button
    Friend WithEvents txtbxCitationTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblCitationTitle As System.Windows.Forms.Label
    Friend WithEvents btnPointOfContactDetails As System.Windows.Forms.Button
    Friend WithEvents txtbxMetadataContact As System.Windows.Forms.TextBox
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents grpbxLogicalConsist As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxLogicalConsistency As System.Windows.Forms.TextBox
    Friend WithEvents grpbxCompleteness As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCompleteness As System.Windows.Forms.TextBox
    Friend WithEvents txtbxCloudCover As System.Windows.Forms.TextBox
    Friend WithEvents lblCloudCover As System.Windows.Forms.Label
    Friend WithEvents grpbxAccuracyReport As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxAccuracyReport As System.Windows.Forms.TextBox
    Friend WithEvents grpbxAccuracyAssesment As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxAssessExplanation As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxAssessExplanation As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrAssessment As System.Windows.Forms.Label
    Friend WithEvents txtbxAssessValue As System.Windows.Forms.TextBox
    Friend WithEvents lblAssessValue As System.Windows.Forms.Label
    Friend WithEvents tbctrlPositionalAccuracy As System.Windows.Forms.TabControl
    Friend WithEvents tbpgHorizontal As System.Windows.Forms.TabPage
    Friend WithEvents grpbxHorizontalAccuracyAssessment As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxHorizontalValue As System.Windows.Forms.TextBox
    Friend WithEvents lblHorizValue As System.Windows.Forms.Label
    Friend WithEvents grpbxHorizontalExplanation As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxHorizontalExplanation As System.Windows.Forms.TextBox
    Friend WithEvents lblHorizCurrAssessment As System.Windows.Forms.Label
    Friend WithEvents grpbxHorizontalAccuracyReport As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxHorizontalAccuracyReport As System.Windows.Forms.TextBox
    Friend WithEvents tbpgVertical As System.Windows.Forms.TabPage
    Friend WithEvents grpbxVerticalAccuracyAssessment As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxVerticalValue As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrVertValue As System.Windows.Forms.Label
    Friend WithEvents grpbxVerticalExplanation As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxVerticalExplanation As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrVertAssessment As System.Windows.Forms.Label
    Friend WithEvents grpbxVerticalAccuracyReport As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxVerticalAccuracyReport As System.Windows.Forms.TextBox
    Friend WithEvents tbctrlLineage As System.Windows.Forms.TabControl
    Friend WithEvents tbpgSourceInfo As System.Windows.Forms.TabPage
    Friend WithEvents tbpgProcessStep As System.Windows.Forms.TabPage
    Friend WithEvents tbctrlSourceInfo As System.Windows.Forms.TabControl
    Friend WithEvents tbpgSourceInfoGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tbpgSourceTimePeriod As System.Windows.Forms.TabPage
    Friend WithEvents grpbxSourceContribution As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxSourceContribution As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSourceScaleDenominator As System.Windows.Forms.TextBox
    Friend WithEvents lblScaleDenominator As System.Windows.Forms.Label
    Friend WithEvents txtbxCitationAbbreviation As System.Windows.Forms.TextBox
    Friend WithEvents lblCitationAbbreviation As System.Windows.Forms.Label
    Friend WithEvents cmbxSourceMediaType As System.Windows.Forms.ComboBox
    Friend WithEvents lblSourceMediaType As System.Windows.Forms.Label
    Friend WithEvents lblCurrSource As System.Windows.Forms.Label
    Friend WithEvents btnSourceCitationDetails As System.Windows.Forms.Button
    Friend WithEvents txtbxSourceCitationTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblSourceCitationTitle As System.Windows.Forms.Label
    Friend WithEvents grpbxProcessDescription As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxProcDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblProcTime As System.Windows.Forms.Label
    Friend WithEvents lblProcDate As System.Windows.Forms.Label
    Friend WithEvents lblCurrProcStep As System.Windows.Forms.Label
    Friend WithEvents btnProcContactDetails As System.Windows.Forms.Button
    Friend WithEvents txtbxProcContact As System.Windows.Forms.TextBox
    Friend WithEvents lblProcContact As System.Windows.Forms.Label
    Friend WithEvents grpbxProducedCitationAbbrev As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCurrProducedCitationAbbreviation As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrProducedCitationAbbreviation As System.Windows.Forms.Label
    Friend WithEvents grpbxUsedCitationAbbrev As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCurrUsedCitationAbbreviation As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrUsedCitationAbbreviation As System.Windows.Forms.Label
    Friend WithEvents grpbxIndirectSpatialReference As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxIndirectSpatialRef As System.Windows.Forms.TextBox
    Friend WithEvents cmbxDirectSpatialRefMethod As System.Windows.Forms.ComboBox
    Friend WithEvents lblDirectSpatialRefMethod As System.Windows.Forms.Label
    Friend WithEvents grpbxRasterObjectInfo As System.Windows.Forms.GroupBox
    Friend WithEvents cmbxRasterObjectType As System.Windows.Forms.ComboBox
    Friend WithEvents lblrasterObjectType As System.Windows.Forms.Label
    Friend WithEvents lblRasterVertCount As System.Windows.Forms.Label
    Friend WithEvents lblRasterColCount As System.Windows.Forms.Label
    Friend WithEvents lblRasterRowCount As System.Windows.Forms.Label
    Friend WithEvents txtbxRasterRowCount As System.Windows.Forms.TextBox
    Friend WithEvents txtbxRasterVertcount As System.Windows.Forms.TextBox
    Friend WithEvents txtbxRasterColCount As System.Windows.Forms.TextBox
    Friend WithEvents grpbxPointVectorObjectInfo As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxPointVectorTerms As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxPointVectorObjectCount As System.Windows.Forms.TextBox
    Friend WithEvents lblPointVectorObjectCount As System.Windows.Forms.Label
    Friend WithEvents cmbxPointVectorObjectType As System.Windows.Forms.ComboBox
    Friend WithEvents lblPointVectorObjectType As System.Windows.Forms.Label
    Friend WithEvents cmbxVPFTopologyLevel As System.Windows.Forms.ComboBox
    Friend WithEvents lblVPFTopologyLevel As System.Windows.Forms.Label
    Friend WithEvents lblCurrTerm As System.Windows.Forms.Label
    Friend WithEvents rdobtnVPFTerms As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnSDTSTerms As System.Windows.Forms.RadioButton
    Friend WithEvents cmbxMultTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxMultDate As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxCurrentnessReference As System.Windows.Forms.ComboBox
    Friend WithEvents lblCurrentnessReference As System.Windows.Forms.Label
    Friend WithEvents pnlSingDateTime As System.Windows.Forms.Panel
    Friend WithEvents cmbxSingTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxSingDate As System.Windows.Forms.ComboBox
    Friend WithEvents lblSingTime As System.Windows.Forms.Label
    Friend WithEvents lblSingDate As System.Windows.Forms.Label
    Friend WithEvents pnlRangeDateTime As System.Windows.Forms.Panel
    Friend WithEvents cmbxStopTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxStartTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxStopDate As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxStartDate As System.Windows.Forms.ComboBox
    Friend WithEvents lblStopTime As System.Windows.Forms.Label
    Friend WithEvents lblStopDate As System.Windows.Forms.Label
    Friend WithEvents lblStartTime As System.Windows.Forms.Label
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents pnlMultDateTime As System.Windows.Forms.Panel
    Friend WithEvents pnlSourceSingDateTime As System.Windows.Forms.Panel
    Friend WithEvents cmbxSourceSingTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxSourceSingDate As System.Windows.Forms.ComboBox
    Friend WithEvents lblSourceSingTime As System.Windows.Forms.Label
    Friend WithEvents lblSourceSingDate As System.Windows.Forms.Label
    Friend WithEvents cmbxSourceCurrentnessReference As System.Windows.Forms.ComboBox
    Friend WithEvents lblSourceCurrentnessReference As System.Windows.Forms.Label
    Friend WithEvents rdobtnSourceMultDateTime As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnSourceRangeDateTime As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnSourceSingDateTime As System.Windows.Forms.RadioButton
    Friend WithEvents pnlSourceRangeDateTime As System.Windows.Forms.Panel
    Friend WithEvents cmbxSourceStopTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxSourceStartTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxSourceStopDate As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxSourceStartDate As System.Windows.Forms.ComboBox
    Friend WithEvents lblSourceStopTime As System.Windows.Forms.Label
    Friend WithEvents lblSourceStopDate As System.Windows.Forms.Label
    Friend WithEvents lblSourceStartTime As System.Windows.Forms.Label
    Friend WithEvents lblSourceStartDate As System.Windows.Forms.Label
    Friend WithEvents pnlSourceMultDateTime As System.Windows.Forms.Panel
    Friend WithEvents lblSourceMultTime As System.Windows.Forms.Label
    Friend WithEvents lblSourceCurrDateTime As System.Windows.Forms.Label
    Friend WithEvents cmbxSourceMultTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxSourceMultDate As System.Windows.Forms.ComboBox
    Friend WithEvents lblSourceMultDate As System.Windows.Forms.Label
    Friend WithEvents tbctrlDetailEntities As System.Windows.Forms.TabControl
    Friend WithEvents tbpgEntityType As System.Windows.Forms.TabPage
    Friend WithEvents tbpgAttribute As System.Windows.Forms.TabPage
    Friend WithEvents tbpgEntitiesOverview As System.Windows.Forms.TabPage
    Friend WithEvents pnlEntitiesOverview As System.Windows.Forms.Panel
    Friend WithEvents lblCurrOverviewEntityDescription As System.Windows.Forms.Label
    Friend WithEvents grpbxEntityAttributeDetailCitations As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrAttributeCitation As System.Windows.Forms.Label
    Friend WithEvents grpbxCurrEntityAttributeDetailCitation As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxDetailCitation As System.Windows.Forms.TextBox
    Friend WithEvents grpbxEntityAttributeOverview As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxEntityAttributeOverview As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrDetailEntityDescription As System.Windows.Forms.Label
    Friend WithEvents txtbxEntityDefinitionSource As System.Windows.Forms.TextBox
    Friend WithEvents lblEntityDefinitionSource As System.Windows.Forms.Label
    Friend WithEvents txtbxEntityDefinition As System.Windows.Forms.TextBox
    Friend WithEvents lblEntityDefinition As System.Windows.Forms.Label
    Friend WithEvents txtbxEntityLabel As System.Windows.Forms.TextBox
    Friend WithEvents lblEntityLabel As System.Windows.Forms.Label
    Friend WithEvents lblCurrAttribute As System.Windows.Forms.Label
    Friend WithEvents tbctrlAttribute As System.Windows.Forms.TabControl
    Friend WithEvents tbpgAttrGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tbpgAttrDates As System.Windows.Forms.TabPage
    Friend WithEvents tbpgAttrDomain As System.Windows.Forms.TabPage
    Friend WithEvents txtbxAttrGeneralValueAccuracy As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrGeneralValueAccuracy As System.Windows.Forms.Label
    Friend WithEvents txtbxAttrGeneralDefinitionSource As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrGeneralDefinitionSource As System.Windows.Forms.Label
    Friend WithEvents txtbxAttrGeneralDefinition As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrGeneralDefinition As System.Windows.Forms.Label
    Friend WithEvents txtbxAttrGeneralLabel As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrGeneralLabel As System.Windows.Forms.Label
    Friend WithEvents cmbxAttrGeneralMeasurementFrequency As System.Windows.Forms.ComboBox
    Friend WithEvents lblAttrGeneralValueFrequency As System.Windows.Forms.Label
    Friend WithEvents grpbxAttrGeneralAccuracyExplanation As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxAttrGeneralValueAccuracyExplanation As System.Windows.Forms.TextBox
    Friend WithEvents grpbxAttrDatesEndingDate As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxAttrDatesEndingDate As System.Windows.Forms.TextBox
    Friend WithEvents grpbxAttrDatesBeginningDate As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxAttrDatesBeginningDate As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrDatesCurrDate As System.Windows.Forms.Label
    Friend WithEvents lblAttrCurrDomain As System.Windows.Forms.Label
    Friend WithEvents grpbxAttrDomainType As System.Windows.Forms.GroupBox
    Friend WithEvents rdobtnAttrDomainUnrepresentable As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnAttrDomainCodeset As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnAttrDomainRange As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnAttrDomainEnumerated As System.Windows.Forms.RadioButton
    Friend WithEvents grpbxAttrDomainEnumerated As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxAttrDomainEnumValueDefinition As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrDomainEnumValueDefinition As System.Windows.Forms.Label
    Friend WithEvents txtbxAttrDomainEnumValue As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrDomainEnumValue As System.Windows.Forms.Label
    Friend WithEvents lblAttrDomainEnumCurrEnum As System.Windows.Forms.Label
    Friend WithEvents grpbxAttrDomainEnumValueDefinitionSource As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxAttrDomainEnumValueDefinitionSource As System.Windows.Forms.TextBox
    Friend WithEvents grpbxAttrDomainRange As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxAttrDomRangeMeasureResolution As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrDomainRangeMeasureResolution As System.Windows.Forms.Label
    Friend WithEvents txtbxAttrDomRangeUnitOfMeasure As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrDomainRangeUnitOfMeasure As System.Windows.Forms.Label
    Friend WithEvents txtbxAttrDomRangeMax As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrDomainRangeMax As System.Windows.Forms.Label
    Friend WithEvents txtbxAttrDomRangeMin As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrDomainRangeMin As System.Windows.Forms.Label
    Friend WithEvents grpbxAttrDomainUnrepresentable As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxAttrDomUnrepresentable As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrDomUnrepresentable As System.Windows.Forms.Label
    Friend WithEvents grpbxAttrDomainCodeset As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxAttrDomCodesetSource As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrDomCodesetSource As System.Windows.Forms.Label
    Friend WithEvents txtbxAttrDomCodesetName As System.Windows.Forms.TextBox
    Friend WithEvents lblAttrDomCodesetName As System.Windows.Forms.Label
    Friend WithEvents cmbxGeodeticHorizontalDatumName As System.Windows.Forms.ComboBox
    Friend WithEvents lblGeodeticHorizontDatumName As System.Windows.Forms.Label
    Friend WithEvents cmbxGeodeticEllipsoidName As System.Windows.Forms.ComboBox
    Friend WithEvents lblGeodeticEllipsoidName As System.Windows.Forms.Label
    Friend WithEvents txtbxGeodeticDenominator As System.Windows.Forms.TextBox
    Friend WithEvents lblGeodeticDenominator As System.Windows.Forms.Label
    Friend WithEvents txtbxGeodeticSemiMajorAxis As System.Windows.Forms.TextBox
    Friend WithEvents lblGeodeticSemiMajorAxis As System.Windows.Forms.Label
    Friend WithEvents grpbxHorizontalCoordSystemType As System.Windows.Forms.GroupBox
    Friend WithEvents rdobtnHorizontalCoordLocal As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnHorizontalCoordPlanar As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnHorizontalCoordGeographic As System.Windows.Forms.RadioButton
    Friend WithEvents grpbxAltitudeSystemDefinition As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxDepthSystemDefinition As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxAltitudeSysReslutions As System.Windows.Forms.GroupBox
    Friend WithEvents cmbxAltitudeSysEncodingMethod As System.Windows.Forms.ComboBox
    Friend WithEvents lblAltitudeSysEncodingMethod As System.Windows.Forms.Label
    Friend WithEvents cmbxAltitudeSysDistanceUnits As System.Windows.Forms.ComboBox
    Friend WithEvents lblAltitudeSysDistanceUnits As System.Windows.Forms.Label
    Friend WithEvents cmbxAltitudeSysDatumName As System.Windows.Forms.ComboBox
    Friend WithEvents grpbxDepthSysResolutions As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxDepthSysCurrResolution As System.Windows.Forms.TextBox
    Friend WithEvents lblDepthSysCurrResolution As System.Windows.Forms.Label
    Friend WithEvents cmbxDepthSysEncodingMethod As System.Windows.Forms.ComboBox
    Friend WithEvents lblDepthSysEncodingMethod As System.Windows.Forms.Label
    Friend WithEvents cmbxDepthSysDistanceUnits As System.Windows.Forms.ComboBox
    Friend WithEvents lblDepthSysDistanceUnits As System.Windows.Forms.Label
    Friend WithEvents cmbxDepthSysDatumName As System.Windows.Forms.ComboBox
    Friend WithEvents lblDepthSysDatumName As System.Windows.Forms.Label
    Friend WithEvents txtbxAltitudeSysCurrResolution As System.Windows.Forms.TextBox
    Friend WithEvents lblAltitudeSysCurrResolution As System.Windows.Forms.Label
    Friend WithEvents grpbxHorizontalCoordGeographic As System.Windows.Forms.GroupBox
    Friend WithEvents cmbxHorizontalCoordGeographicUnits As System.Windows.Forms.ComboBox
    Friend WithEvents lblHorizontalCoordGeographicUnits As System.Windows.Forms.Label
    Friend WithEvents txtbxHorizontalCoordGeographicLatRes As System.Windows.Forms.TextBox
    Friend WithEvents lblHorizontalCoordGeographicLatRes As System.Windows.Forms.Label
    Friend WithEvents txtbxHorizontalCoordGeographicLongRes As System.Windows.Forms.TextBox
    Friend WithEvents lblHorizontalCoordGeographicLongRes As System.Windows.Forms.Label
    Friend WithEvents grpbxHorizontalCoordLocal As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxLocalGeoreferenceInformation As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxLocalGeoreferenceInformation As System.Windows.Forms.TextBox
    Friend WithEvents grpbxLocalDescription As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxLocalDescription As System.Windows.Forms.TextBox
    Friend WithEvents grpbxHorizontalCoordPlanar As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrPlanar As System.Windows.Forms.Label
    Friend WithEvents grpbxRepresentationMethod As System.Windows.Forms.GroupBox
    Friend WithEvents rdobtnCoordRepRowCol As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnCoordRepDistBear As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnCoordRepCoordPair As System.Windows.Forms.RadioButton
    Friend WithEvents cmbxPlanarDistanceUnits As System.Windows.Forms.ComboBox
    Friend WithEvents lblPlanarDistanceUnits As System.Windows.Forms.Label
    Friend WithEvents grpbxPlanarRepCoordinate As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCoordRepOrdinateResolution As System.Windows.Forms.TextBox
    Friend WithEvents lblCoordRepOrdinateResolution As System.Windows.Forms.Label
    Friend WithEvents txtbxCoordRepAbscissaResolution As System.Windows.Forms.TextBox
    Friend WithEvents lblCoordRepAbscissaResolution As System.Windows.Forms.Label
    Friend WithEvents grpbxPlanarRepDistBearing As System.Windows.Forms.GroupBox
    Friend WithEvents cmbxDistBearBearingMeridian As System.Windows.Forms.ComboBox
    Friend WithEvents lblDistBearBearingMeridian As System.Windows.Forms.Label
    Friend WithEvents cmbxDistBearBearingDirection As System.Windows.Forms.ComboBox
    Friend WithEvents lblDistBearBearingDirection As System.Windows.Forms.Label
    Friend WithEvents cmbxDistBearBearingUnits As System.Windows.Forms.ComboBox
    Friend WithEvents lblDistBearBearingUnits As System.Windows.Forms.Label
    Friend WithEvents txtxDistBearBearingResolution As System.Windows.Forms.TextBox
    Friend WithEvents lblDistBearBearingResolution As System.Windows.Forms.Label
    Friend WithEvents txtxDistBearDistanceResolution As System.Windows.Forms.TextBox
    Friend WithEvents lblDistBearDistResolution As System.Windows.Forms.Label
    Friend WithEvents tbctrlDistribution As System.Windows.Forms.TabControl
    Friend WithEvents tbpgDistGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tbpgDistStandardOrder As System.Windows.Forms.TabPage
    Friend WithEvents lblCurrDistribution As System.Windows.Forms.Label
    Friend WithEvents tbpgDistAvailTimePerod As System.Windows.Forms.TabPage
    Friend WithEvents btnDistGenDistributor As System.Windows.Forms.Button
    Friend WithEvents txtbxDistGenDistributor As System.Windows.Forms.TextBox
    Friend WithEvents lblDistGenDistributor As System.Windows.Forms.Label
    Friend WithEvents grpbxDistGenTechnicalPrereq As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxDistGenTechnicalPrereq As System.Windows.Forms.TextBox
    Friend WithEvents grpbxDistGenCustomOrderProcess As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxDistGenCustomOrderProcess As System.Windows.Forms.TextBox
    Friend WithEvents grpbxDistGenDistributionLiability As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxDistGenDistributionLiability As System.Windows.Forms.TextBox
    Friend WithEvents grpbxDistGenResourceDesc As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxDistGenResourceDesc As System.Windows.Forms.TextBox
    Friend WithEvents rdobtnDistMultDateTime As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnDistRangeDateTime As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnDistSingDateTime As System.Windows.Forms.RadioButton
    Friend WithEvents pnlDistRangeDateTime As System.Windows.Forms.Panel
    Friend WithEvents cmbxStopDistTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxStartDistTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxStopDistDate As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxStartDistDate As System.Windows.Forms.ComboBox
    Friend WithEvents lblStopDistTime As System.Windows.Forms.Label
    Friend WithEvents lblStopDistDate As System.Windows.Forms.Label
    Friend WithEvents lblStartDistTime As System.Windows.Forms.Label
    Friend WithEvents lblStartDistDate As System.Windows.Forms.Label
    Friend WithEvents pnlDistMultDateTime As System.Windows.Forms.Panel
    Friend WithEvents lblMultDistTime As System.Windows.Forms.Label
    Friend WithEvents lblCurrDistDateTime As System.Windows.Forms.Label
    Friend WithEvents cmbxMultDistTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxMultDistDate As System.Windows.Forms.ComboBox
    Friend WithEvents lblMultDistDate As System.Windows.Forms.Label
    Friend WithEvents pnlDistSingDateTime As System.Windows.Forms.Panel
    Friend WithEvents cmbxSingDistTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxSingDistDate As System.Windows.Forms.ComboBox
    Friend WithEvents lblSingDistTime As System.Windows.Forms.Label
    Friend WithEvents lblSingDistDate As System.Windows.Forms.Label
    Friend WithEvents lblCurrOrder As System.Windows.Forms.Label
    Friend WithEvents lblCurrGPolygon As System.Windows.Forms.Label
    Friend WithEvents itmslctrCurrGPoly As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrExGRingPoint As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrExclusionPoly As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrGPoint As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents ctrlslctrCurrDateTime As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents tbctrlKeywords As System.Windows.Forms.TabControl
    Friend WithEvents tbpgTheme As System.Windows.Forms.TabPage
    Friend WithEvents grpbxTheme As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrTheme As System.Windows.Forms.Label
    Friend WithEvents grpbxKeywordsTheme As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCurrKeywordTheme As System.Windows.Forms.TextBox
    Friend WithEvents itmslctrCurrKeywordTheme As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrTheme As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents txtbxThesarusTheme As System.Windows.Forms.TextBox
    Friend WithEvents lblThesarusTheme As System.Windows.Forms.Label
    Friend WithEvents tbpgPlace As System.Windows.Forms.TabPage
    Friend WithEvents grpbxPlace As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrPlace As System.Windows.Forms.Label
    Friend WithEvents grpbxKeywordsPlace As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCurrKeywordPlace As System.Windows.Forms.TextBox
    Friend WithEvents itmslctrCurrKeywordPlace As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrPlace As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents txtbxThesarusPlace As System.Windows.Forms.TextBox
    Friend WithEvents lblThesarusPlace As System.Windows.Forms.Label
    Friend WithEvents tbpgStratum As System.Windows.Forms.TabPage
    Friend WithEvents grpbxStratum As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrStratum As System.Windows.Forms.Label
    Friend WithEvents grpbxKeywordsStratum As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCurrKeywordStratum As System.Windows.Forms.TextBox
    Friend WithEvents itmslctrCurrKeywordStratum As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrStratum As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents txtbxThesarusStratum As System.Windows.Forms.TextBox
    Friend WithEvents lblThesarusStratum As System.Windows.Forms.Label
    Friend WithEvents tbpgTemporal As System.Windows.Forms.TabPage
    Friend WithEvents grpbxTemporal As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrTemporal As System.Windows.Forms.Label
    Friend WithEvents grpbxKeywordsTemporal As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxCurrKeywordTemporal As System.Windows.Forms.TextBox
    Friend WithEvents itmslctrCurrKeywordTemporal As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrTemporal As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents txtbxThesarusTemporal As System.Windows.Forms.TextBox
    Friend WithEvents lblThesarusTemporal As System.Windows.Forms.Label
    Friend WithEvents itmslctrCurrDistribution As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrDistDateTime As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrOrder As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrGraphic As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrCrossRef As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrAccuracyAssessment As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrHorizAccuracyAssessment As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrVertAccuracyAssessment As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrLineageSource As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrLineageMultDateTime As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrProcessStep As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrProducedCitationAbbrev As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrUsedCitationAbbrev As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrTerm As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrPlanar As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrDepthSysCurrResolution As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrAltitudeSysCurrResolution As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrDetailedDescription As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrAttribute As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrAttrDate As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrAttrDomain As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrEnumerated As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrEntityOverviewDesc As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents itmslctrCurrAttributeCitation As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents cmbxMetadataTimeConvention As System.Windows.Forms.ComboBox
    Friend WithEvents lblMetadataTimeConvention As System.Windows.Forms.Label
    Friend WithEvents cmbxMetadataStandardName As System.Windows.Forms.ComboBox
    Friend WithEvents lblMetadataStandardName As System.Windows.Forms.Label
    Friend WithEvents txtbxMetadataStandardVersion As System.Windows.Forms.TextBox
    Friend WithEvents lblMetadataStandardVersion As System.Windows.Forms.Label
    Friend WithEvents txtbxMetadataFutureReviewDate As System.Windows.Forms.TextBox
    Friend WithEvents lblMetadataFutureReviewDate As System.Windows.Forms.Label
    Friend WithEvents txtbxMetadataDate As System.Windows.Forms.TextBox
    Friend WithEvents lblMetadataDate As System.Windows.Forms.Label
    Friend WithEvents txtbxMetadataReviewDate As System.Windows.Forms.TextBox
    Friend WithEvents lblMetadataReviewDate As System.Windows.Forms.Label
    Friend WithEvents grpbxMetadataUseConstraints As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxMetadataUseConstraints As System.Windows.Forms.TextBox
    Friend WithEvents grpbxMetadataAccessConstraints As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxMetadataAccessConstraints As System.Windows.Forms.TextBox
    Friend WithEvents btnMetadataContact As System.Windows.Forms.Button
    Friend WithEvents grpbxMetadataSecurity As System.Windows.Forms.GroupBox
    Friend WithEvents cmbxMetadataSecClassification As System.Windows.Forms.ComboBox
    Friend WithEvents lblMetadataSecClassification As System.Windows.Forms.Label
    Friend WithEvents txtbxMetadataSecClassificationSystem As System.Windows.Forms.TextBox
    Friend WithEvents lblMetadataSecClassificationSystem As System.Windows.Forms.Label
    Friend WithEvents grpbxMetadataSecurityHandlingInformation As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxMetadataSecurityHandlingInformation As System.Windows.Forms.TextBox
    Friend WithEvents grpbxMetadataExtension As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxOnlineLinkages As System.Windows.Forms.GroupBox
    Friend WithEvents itmslctrCurrLinkage As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents lblCurrLinkage As System.Windows.Forms.Label
    Friend WithEvents itmslctrCurrMetadataExtension As mwOpenMetadataManagerControls.ctrlItemSelector
    Friend WithEvents lblCurrMetadataExtension As System.Windows.Forms.Label
    Friend WithEvents txtbxProfileName As System.Windows.Forms.TextBox
    Friend WithEvents lblProfileName As System.Windows.Forms.Label
    Friend WithEvents txtbxCurrLinkage As System.Windows.Forms.TextBox
    Friend WithEvents cmbxPointVectorObjTypeVPF As System.Windows.Forms.ComboBox
    Friend WithEvents txtbxPointOfContact As System.Windows.Forms.TextBox
    Friend WithEvents lblPointOfContact As System.Windows.Forms.Label
    Friend WithEvents cmbxLineageProcessTime As System.Windows.Forms.ComboBox
    Friend WithEvents cmbxLineageProcessDate As System.Windows.Forms.ComboBox
    Friend WithEvents grpbxStandardOrder As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxOrderType As System.Windows.Forms.GroupBox
    Friend WithEvents rdobtnOrderNonDigital As System.Windows.Forms.RadioButton
End Class
