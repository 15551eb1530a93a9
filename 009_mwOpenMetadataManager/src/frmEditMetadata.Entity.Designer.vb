Partial Class frmEditMetadata

    ''' <summary>
    ''' The Entity and Attribute panels: pnlEntitiesOverview (overviews and their detail citations)
    ''' and pnlEntitiesDetailed (entity type, attributes, attribute dates and domains).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeEntityPanels()
        Me.lblCurrOverviewEntityDescription = New System.Windows.Forms.Label
        Me.itmslctrCurrEntityOverviewDesc = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.grpbxEntityAttributeOverview = New System.Windows.Forms.GroupBox
        Me.txtbxEntityAttributeOverview = New System.Windows.Forms.TextBox
        Me.grpbxEntityAttributeDetailCitations = New System.Windows.Forms.GroupBox
        Me.lblCurrAttributeCitation = New System.Windows.Forms.Label
        Me.itmslctrCurrAttributeCitation = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.grpbxCurrEntityAttributeDetailCitation = New System.Windows.Forms.GroupBox
        Me.txtbxDetailCitation = New System.Windows.Forms.TextBox
        Me.lblCurrDetailEntityDescription = New System.Windows.Forms.Label
        Me.itmslctrCurrDetailedDescription = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.tbctrlDetailEntities = New System.Windows.Forms.TabControl
        Me.tbpgEntityType = New System.Windows.Forms.TabPage
        Me.lblEntityLabel = New System.Windows.Forms.Label
        Me.txtbxEntityLabel = New System.Windows.Forms.TextBox
        Me.lblEntityDefinition = New System.Windows.Forms.Label
        Me.txtbxEntityDefinition = New System.Windows.Forms.TextBox
        Me.lblEntityDefinitionSource = New System.Windows.Forms.Label
        Me.txtbxEntityDefinitionSource = New System.Windows.Forms.TextBox
        Me.tbpgAttribute = New System.Windows.Forms.TabPage
        Me.lblCurrAttribute = New System.Windows.Forms.Label
        Me.itmslctrCurrAttribute = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.tbctrlAttribute = New System.Windows.Forms.TabControl
        Me.tbpgAttrGeneral = New System.Windows.Forms.TabPage
        Me.lblAttrGeneralLabel = New System.Windows.Forms.Label
        Me.txtbxAttrGeneralLabel = New System.Windows.Forms.TextBox
        Me.lblAttrGeneralDefinition = New System.Windows.Forms.Label
        Me.txtbxAttrGeneralDefinition = New System.Windows.Forms.TextBox
        Me.lblAttrGeneralDefinitionSource = New System.Windows.Forms.Label
        Me.txtbxAttrGeneralDefinitionSource = New System.Windows.Forms.TextBox
        Me.lblAttrGeneralValueAccuracy = New System.Windows.Forms.Label
        Me.txtbxAttrGeneralValueAccuracy = New System.Windows.Forms.TextBox
        Me.grpbxAttrGeneralAccuracyExplanation = New System.Windows.Forms.GroupBox
        Me.txtbxAttrGeneralValueAccuracyExplanation = New System.Windows.Forms.TextBox
        Me.lblAttrGeneralValueFrequency = New System.Windows.Forms.Label
        Me.cmbxAttrGeneralMeasurementFrequency = New System.Windows.Forms.ComboBox
        Me.tbpgAttrDates = New System.Windows.Forms.TabPage
        Me.lblAttrDatesCurrDate = New System.Windows.Forms.Label
        Me.itmslctrCurrAttrDate = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.grpbxAttrDatesBeginningDate = New System.Windows.Forms.GroupBox
        Me.txtbxAttrDatesBeginningDate = New System.Windows.Forms.TextBox
        Me.grpbxAttrDatesEndingDate = New System.Windows.Forms.GroupBox
        Me.txtbxAttrDatesEndingDate = New System.Windows.Forms.TextBox
        Me.tbpgAttrDomain = New System.Windows.Forms.TabPage
        Me.lblAttrCurrDomain = New System.Windows.Forms.Label
        Me.itmslctrCurrAttrDomain = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.grpbxAttrDomainType = New System.Windows.Forms.GroupBox
        Me.rdobtnAttrDomainEnumerated = New System.Windows.Forms.RadioButton
        Me.rdobtnAttrDomainRange = New System.Windows.Forms.RadioButton
        Me.rdobtnAttrDomainCodeset = New System.Windows.Forms.RadioButton
        Me.rdobtnAttrDomainUnrepresentable = New System.Windows.Forms.RadioButton
        Me.grpbxAttrDomainEnumerated = New System.Windows.Forms.GroupBox
        Me.lblAttrDomainEnumCurrEnum = New System.Windows.Forms.Label
        Me.itmslctrCurrEnumerated = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblAttrDomainEnumValue = New System.Windows.Forms.Label
        Me.txtbxAttrDomainEnumValue = New System.Windows.Forms.TextBox
        Me.lblAttrDomainEnumValueDefinition = New System.Windows.Forms.Label
        Me.txtbxAttrDomainEnumValueDefinition = New System.Windows.Forms.TextBox
        Me.grpbxAttrDomainEnumValueDefinitionSource = New System.Windows.Forms.GroupBox
        Me.txtbxAttrDomainEnumValueDefinitionSource = New System.Windows.Forms.TextBox
        Me.grpbxAttrDomainRange = New System.Windows.Forms.GroupBox
        Me.lblAttrDomainRangeMin = New System.Windows.Forms.Label
        Me.txtbxAttrDomRangeMin = New System.Windows.Forms.TextBox
        Me.lblAttrDomainRangeMax = New System.Windows.Forms.Label
        Me.txtbxAttrDomRangeMax = New System.Windows.Forms.TextBox
        Me.lblAttrDomainRangeUnitOfMeasure = New System.Windows.Forms.Label
        Me.txtbxAttrDomRangeUnitOfMeasure = New System.Windows.Forms.TextBox
        Me.lblAttrDomainRangeMeasureResolution = New System.Windows.Forms.Label
        Me.txtbxAttrDomRangeMeasureResolution = New System.Windows.Forms.TextBox
        Me.grpbxAttrDomainCodeset = New System.Windows.Forms.GroupBox
        Me.lblAttrDomCodesetName = New System.Windows.Forms.Label
        Me.txtbxAttrDomCodesetName = New System.Windows.Forms.TextBox
        Me.lblAttrDomCodesetSource = New System.Windows.Forms.Label
        Me.txtbxAttrDomCodesetSource = New System.Windows.Forms.TextBox
        Me.grpbxAttrDomainUnrepresentable = New System.Windows.Forms.GroupBox
        Me.lblAttrDomUnrepresentable = New System.Windows.Forms.Label
        Me.txtbxAttrDomUnrepresentable = New System.Windows.Forms.TextBox
        Me.grpbxEntityAttributeOverview.SuspendLayout()
        Me.grpbxEntityAttributeDetailCitations.SuspendLayout()
        Me.grpbxCurrEntityAttributeDetailCitation.SuspendLayout()
        Me.tbctrlDetailEntities.SuspendLayout()
        Me.tbpgEntityType.SuspendLayout()
        Me.tbpgAttribute.SuspendLayout()
        Me.tbctrlAttribute.SuspendLayout()
        Me.tbpgAttrGeneral.SuspendLayout()
        Me.grpbxAttrGeneralAccuracyExplanation.SuspendLayout()
        Me.tbpgAttrDates.SuspendLayout()
        Me.grpbxAttrDatesBeginningDate.SuspendLayout()
        Me.grpbxAttrDatesEndingDate.SuspendLayout()
        Me.tbpgAttrDomain.SuspendLayout()
        Me.grpbxAttrDomainType.SuspendLayout()
        Me.grpbxAttrDomainEnumerated.SuspendLayout()
        Me.grpbxAttrDomainEnumValueDefinitionSource.SuspendLayout()
        Me.grpbxAttrDomainRange.SuspendLayout()
        Me.grpbxAttrDomainCodeset.SuspendLayout()
        Me.grpbxAttrDomainUnrepresentable.SuspendLayout()
        '
        'pnlEntitiesOverview
        '
        Me.pnlEntitiesOverview.Controls.Add(Me.grpbxEntityAttributeDetailCitations)
        Me.pnlEntitiesOverview.Controls.Add(Me.grpbxEntityAttributeOverview)
        Me.pnlEntitiesOverview.Controls.Add(Me.itmslctrCurrEntityOverviewDesc)
        Me.pnlEntitiesOverview.Controls.Add(Me.lblCurrOverviewEntityDescription)
        '
        'pnlEntitiesDetailed
        '
        Me.pnlEntitiesDetailed.Controls.Add(Me.tbctrlDetailEntities)
        Me.pnlEntitiesDetailed.Controls.Add(Me.itmslctrCurrDetailedDescription)
        Me.pnlEntitiesDetailed.Controls.Add(Me.lblCurrDetailEntityDescription)
        '
        'lblCurrOverviewEntityDescription
        '
        Me.lblCurrOverviewEntityDescription.AutoSize = True
        Me.lblCurrOverviewEntityDescription.Location = New System.Drawing.Point(6, 11)
        Me.lblCurrOverviewEntityDescription.Name = "lblCurrOverviewEntityDescription"
        Me.lblCurrOverviewEntityDescription.Size = New System.Drawing.Size(92, 13)
        Me.lblCurrOverviewEntityDescription.TabIndex = 0
        Me.lblCurrOverviewEntityDescription.Text = "Current Overview:"
        '
        'itmslctrCurrEntityOverviewDesc
        '
        Me.itmslctrCurrEntityOverviewDesc.Location = New System.Drawing.Point(110, 3)
        Me.itmslctrCurrEntityOverviewDesc.Name = "itmslctrCurrEntityOverviewDesc"
        Me.itmslctrCurrEntityOverviewDesc.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrEntityOverviewDesc.TabIndex = 1
        '
        'grpbxEntityAttributeOverview
        '
        Me.grpbxEntityAttributeOverview.Controls.Add(Me.txtbxEntityAttributeOverview)
        Me.grpbxEntityAttributeOverview.Location = New System.Drawing.Point(3, 36)
        Me.grpbxEntityAttributeOverview.Name = "grpbxEntityAttributeOverview"
        Me.grpbxEntityAttributeOverview.Size = New System.Drawing.Size(600, 200)
        Me.grpbxEntityAttributeOverview.TabIndex = 2
        Me.grpbxEntityAttributeOverview.TabStop = False
        Me.grpbxEntityAttributeOverview.Text = "Entity and Attribute Overview"
        '
        'txtbxEntityAttributeOverview
        '
        Me.txtbxEntityAttributeOverview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxEntityAttributeOverview.Location = New System.Drawing.Point(3, 16)
        Me.txtbxEntityAttributeOverview.Multiline = True
        Me.txtbxEntityAttributeOverview.Name = "txtbxEntityAttributeOverview"
        Me.txtbxEntityAttributeOverview.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxEntityAttributeOverview.Size = New System.Drawing.Size(594, 181)
        Me.txtbxEntityAttributeOverview.TabIndex = 0
        '
        'grpbxEntityAttributeDetailCitations
        '
        Me.grpbxEntityAttributeDetailCitations.Controls.Add(Me.grpbxCurrEntityAttributeDetailCitation)
        Me.grpbxEntityAttributeDetailCitations.Controls.Add(Me.itmslctrCurrAttributeCitation)
        Me.grpbxEntityAttributeDetailCitations.Controls.Add(Me.lblCurrAttributeCitation)
        Me.grpbxEntityAttributeDetailCitations.Location = New System.Drawing.Point(3, 242)
        Me.grpbxEntityAttributeDetailCitations.Name = "grpbxEntityAttributeDetailCitations"
        Me.grpbxEntityAttributeDetailCitations.Size = New System.Drawing.Size(600, 225)
        Me.grpbxEntityAttributeDetailCitations.TabIndex = 3
        Me.grpbxEntityAttributeDetailCitations.TabStop = False
        Me.grpbxEntityAttributeDetailCitations.Text = "Entity and Attribute Detail Citations"
        '
        'lblCurrAttributeCitation
        '
        Me.lblCurrAttributeCitation.AutoSize = True
        Me.lblCurrAttributeCitation.Location = New System.Drawing.Point(6, 27)
        Me.lblCurrAttributeCitation.Name = "lblCurrAttributeCitation"
        Me.lblCurrAttributeCitation.Size = New System.Drawing.Size(86, 13)
        Me.lblCurrAttributeCitation.TabIndex = 0
        Me.lblCurrAttributeCitation.Text = "Current Citation:"
        '
        'itmslctrCurrAttributeCitation
        '
        Me.itmslctrCurrAttributeCitation.Location = New System.Drawing.Point(110, 18)
        Me.itmslctrCurrAttributeCitation.Name = "itmslctrCurrAttributeCitation"
        Me.itmslctrCurrAttributeCitation.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrAttributeCitation.TabIndex = 1
        '
        'grpbxCurrEntityAttributeDetailCitation
        '
        Me.grpbxCurrEntityAttributeDetailCitation.Controls.Add(Me.txtbxDetailCitation)
        Me.grpbxCurrEntityAttributeDetailCitation.Location = New System.Drawing.Point(6, 54)
        Me.grpbxCurrEntityAttributeDetailCitation.Name = "grpbxCurrEntityAttributeDetailCitation"
        Me.grpbxCurrEntityAttributeDetailCitation.Size = New System.Drawing.Size(588, 162)
        Me.grpbxCurrEntityAttributeDetailCitation.TabIndex = 2
        Me.grpbxCurrEntityAttributeDetailCitation.TabStop = False
        Me.grpbxCurrEntityAttributeDetailCitation.Text = "Detail Citation"
        '
        'txtbxDetailCitation
        '
        Me.txtbxDetailCitation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxDetailCitation.Location = New System.Drawing.Point(3, 16)
        Me.txtbxDetailCitation.Multiline = True
        Me.txtbxDetailCitation.Name = "txtbxDetailCitation"
        Me.txtbxDetailCitation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxDetailCitation.Size = New System.Drawing.Size(582, 143)
        Me.txtbxDetailCitation.TabIndex = 0
        '
        'lblCurrDetailEntityDescription
        '
        Me.lblCurrDetailEntityDescription.AutoSize = True
        Me.lblCurrDetailEntityDescription.Location = New System.Drawing.Point(6, 11)
        Me.lblCurrDetailEntityDescription.Name = "lblCurrDetailEntityDescription"
        Me.lblCurrDetailEntityDescription.Size = New System.Drawing.Size(145, 13)
        Me.lblCurrDetailEntityDescription.TabIndex = 0
        Me.lblCurrDetailEntityDescription.Text = "Current Detailed Description:"
        '
        'itmslctrCurrDetailedDescription
        '
        Me.itmslctrCurrDetailedDescription.Location = New System.Drawing.Point(160, 3)
        Me.itmslctrCurrDetailedDescription.Name = "itmslctrCurrDetailedDescription"
        Me.itmslctrCurrDetailedDescription.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrDetailedDescription.TabIndex = 1
        '
        'tbctrlDetailEntities
        '
        Me.tbctrlDetailEntities.Controls.Add(Me.tbpgEntityType)
        Me.tbctrlDetailEntities.Controls.Add(Me.tbpgAttribute)
        Me.tbctrlDetailEntities.Location = New System.Drawing.Point(3, 36)
        Me.tbctrlDetailEntities.Name = "tbctrlDetailEntities"
        Me.tbctrlDetailEntities.SelectedIndex = 0
        Me.tbctrlDetailEntities.Size = New System.Drawing.Size(600, 436)
        Me.tbctrlDetailEntities.TabIndex = 2
        '
        'tbpgEntityType
        '
        Me.tbpgEntityType.Controls.Add(Me.txtbxEntityDefinitionSource)
        Me.tbpgEntityType.Controls.Add(Me.lblEntityDefinitionSource)
        Me.tbpgEntityType.Controls.Add(Me.txtbxEntityDefinition)
        Me.tbpgEntityType.Controls.Add(Me.lblEntityDefinition)
        Me.tbpgEntityType.Controls.Add(Me.txtbxEntityLabel)
        Me.tbpgEntityType.Controls.Add(Me.lblEntityLabel)
        Me.tbpgEntityType.Location = New System.Drawing.Point(4, 22)
        Me.tbpgEntityType.Name = "tbpgEntityType"
        Me.tbpgEntityType.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgEntityType.Size = New System.Drawing.Size(592, 410)
        Me.tbpgEntityType.TabIndex = 0
        Me.tbpgEntityType.Text = "Entity Type"
        Me.tbpgEntityType.UseVisualStyleBackColor = True
        '
        'lblEntityLabel
        '
        Me.lblEntityLabel.AutoSize = True
        Me.lblEntityLabel.Location = New System.Drawing.Point(6, 9)
        Me.lblEntityLabel.Name = "lblEntityLabel"
        Me.lblEntityLabel.Size = New System.Drawing.Size(36, 13)
        Me.lblEntityLabel.TabIndex = 0
        Me.lblEntityLabel.Text = "Label:"
        '
        'txtbxEntityLabel
        '
        Me.txtbxEntityLabel.Location = New System.Drawing.Point(110, 6)
        Me.txtbxEntityLabel.Name = "txtbxEntityLabel"
        Me.txtbxEntityLabel.Size = New System.Drawing.Size(470, 20)
        Me.txtbxEntityLabel.TabIndex = 1
        '
        'lblEntityDefinition
        '
        Me.lblEntityDefinition.AutoSize = True
        Me.lblEntityDefinition.Location = New System.Drawing.Point(6, 35)
        Me.lblEntityDefinition.Name = "lblEntityDefinition"
        Me.lblEntityDefinition.Size = New System.Drawing.Size(54, 13)
        Me.lblEntityDefinition.TabIndex = 2
        Me.lblEntityDefinition.Text = "Definition:"
        '
        'txtbxEntityDefinition
        '
        Me.txtbxEntityDefinition.Location = New System.Drawing.Point(110, 32)
        Me.txtbxEntityDefinition.Multiline = True
        Me.txtbxEntityDefinition.Name = "txtbxEntityDefinition"
        Me.txtbxEntityDefinition.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxEntityDefinition.Size = New System.Drawing.Size(470, 200)
        Me.txtbxEntityDefinition.TabIndex = 3
        '
        'lblEntityDefinitionSource
        '
        Me.lblEntityDefinitionSource.AutoSize = True
        Me.lblEntityDefinitionSource.Location = New System.Drawing.Point(6, 241)
        Me.lblEntityDefinitionSource.Name = "lblEntityDefinitionSource"
        Me.lblEntityDefinitionSource.Size = New System.Drawing.Size(94, 13)
        Me.lblEntityDefinitionSource.TabIndex = 4
        Me.lblEntityDefinitionSource.Text = "Definition Source:"
        '
        'txtbxEntityDefinitionSource
        '
        Me.txtbxEntityDefinitionSource.Location = New System.Drawing.Point(110, 238)
        Me.txtbxEntityDefinitionSource.Name = "txtbxEntityDefinitionSource"
        Me.txtbxEntityDefinitionSource.Size = New System.Drawing.Size(470, 20)
        Me.txtbxEntityDefinitionSource.TabIndex = 5
        '
        'tbpgAttribute
        '
        Me.tbpgAttribute.Controls.Add(Me.tbctrlAttribute)
        Me.tbpgAttribute.Controls.Add(Me.itmslctrCurrAttribute)
        Me.tbpgAttribute.Controls.Add(Me.lblCurrAttribute)
        Me.tbpgAttribute.Location = New System.Drawing.Point(4, 22)
        Me.tbpgAttribute.Name = "tbpgAttribute"
        Me.tbpgAttribute.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgAttribute.Size = New System.Drawing.Size(592, 410)
        Me.tbpgAttribute.TabIndex = 1
        Me.tbpgAttribute.Text = "Attributes"
        Me.tbpgAttribute.UseVisualStyleBackColor = True
        '
        'lblCurrAttribute
        '
        Me.lblCurrAttribute.AutoSize = True
        Me.lblCurrAttribute.Location = New System.Drawing.Point(6, 11)
        Me.lblCurrAttribute.Name = "lblCurrAttribute"
        Me.lblCurrAttribute.Size = New System.Drawing.Size(87, 13)
        Me.lblCurrAttribute.TabIndex = 0
        Me.lblCurrAttribute.Text = "Current Attribute:"
        '
        'itmslctrCurrAttribute
        '
        Me.itmslctrCurrAttribute.Location = New System.Drawing.Point(110, 3)
        Me.itmslctrCurrAttribute.Name = "itmslctrCurrAttribute"
        Me.itmslctrCurrAttribute.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrAttribute.TabIndex = 1
        '
        'tbctrlAttribute
        '
        Me.tbctrlAttribute.Controls.Add(Me.tbpgAttrGeneral)
        Me.tbctrlAttribute.Controls.Add(Me.tbpgAttrDates)
        Me.tbctrlAttribute.Controls.Add(Me.tbpgAttrDomain)
        Me.tbctrlAttribute.Location = New System.Drawing.Point(3, 36)
        Me.tbctrlAttribute.Name = "tbctrlAttribute"
        Me.tbctrlAttribute.SelectedIndex = 0
        Me.tbctrlAttribute.Size = New System.Drawing.Size(580, 368)
        Me.tbctrlAttribute.TabIndex = 2
        '
        'tbpgAttrGeneral
        '
        Me.tbpgAttrGeneral.Controls.Add(Me.cmbxAttrGeneralMeasurementFrequency)
        Me.tbpgAttrGeneral.Controls.Add(Me.lblAttrGeneralValueFrequency)
        Me.tbpgAttrGeneral.Controls.Add(Me.grpbxAttrGeneralAccuracyExplanation)
        Me.tbpgAttrGeneral.Controls.Add(Me.txtbxAttrGeneralValueAccuracy)
        Me.tbpgAttrGeneral.Controls.Add(Me.lblAttrGeneralValueAccuracy)
        Me.tbpgAttrGeneral.Controls.Add(Me.txtbxAttrGeneralDefinitionSource)
        Me.tbpgAttrGeneral.Controls.Add(Me.lblAttrGeneralDefinitionSource)
        Me.tbpgAttrGeneral.Controls.Add(Me.txtbxAttrGeneralDefinition)
        Me.tbpgAttrGeneral.Controls.Add(Me.lblAttrGeneralDefinition)
        Me.tbpgAttrGeneral.Controls.Add(Me.txtbxAttrGeneralLabel)
        Me.tbpgAttrGeneral.Controls.Add(Me.lblAttrGeneralLabel)
        Me.tbpgAttrGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tbpgAttrGeneral.Name = "tbpgAttrGeneral"
        Me.tbpgAttrGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgAttrGeneral.Size = New System.Drawing.Size(572, 342)
        Me.tbpgAttrGeneral.TabIndex = 0
        Me.tbpgAttrGeneral.Text = "General"
        Me.tbpgAttrGeneral.UseVisualStyleBackColor = True
        '
        'lblAttrGeneralLabel
        '
        Me.lblAttrGeneralLabel.AutoSize = True
        Me.lblAttrGeneralLabel.Location = New System.Drawing.Point(6, 9)
        Me.lblAttrGeneralLabel.Name = "lblAttrGeneralLabel"
        Me.lblAttrGeneralLabel.Size = New System.Drawing.Size(36, 13)
        Me.lblAttrGeneralLabel.TabIndex = 0
        Me.lblAttrGeneralLabel.Text = "Label:"
        '
        'txtbxAttrGeneralLabel
        '
        Me.txtbxAttrGeneralLabel.Location = New System.Drawing.Point(140, 6)
        Me.txtbxAttrGeneralLabel.Name = "txtbxAttrGeneralLabel"
        Me.txtbxAttrGeneralLabel.Size = New System.Drawing.Size(420, 20)
        Me.txtbxAttrGeneralLabel.TabIndex = 1
        '
        'lblAttrGeneralDefinition
        '
        Me.lblAttrGeneralDefinition.AutoSize = True
        Me.lblAttrGeneralDefinition.Location = New System.Drawing.Point(6, 35)
        Me.lblAttrGeneralDefinition.Name = "lblAttrGeneralDefinition"
        Me.lblAttrGeneralDefinition.Size = New System.Drawing.Size(54, 13)
        Me.lblAttrGeneralDefinition.TabIndex = 2
        Me.lblAttrGeneralDefinition.Text = "Definition:"
        '
        'txtbxAttrGeneralDefinition
        '
        Me.txtbxAttrGeneralDefinition.Location = New System.Drawing.Point(140, 32)
        Me.txtbxAttrGeneralDefinition.Multiline = True
        Me.txtbxAttrGeneralDefinition.Name = "txtbxAttrGeneralDefinition"
        Me.txtbxAttrGeneralDefinition.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxAttrGeneralDefinition.Size = New System.Drawing.Size(420, 70)
        Me.txtbxAttrGeneralDefinition.TabIndex = 3
        '
        'lblAttrGeneralDefinitionSource
        '
        Me.lblAttrGeneralDefinitionSource.AutoSize = True
        Me.lblAttrGeneralDefinitionSource.Location = New System.Drawing.Point(6, 111)
        Me.lblAttrGeneralDefinitionSource.Name = "lblAttrGeneralDefinitionSource"
        Me.lblAttrGeneralDefinitionSource.Size = New System.Drawing.Size(94, 13)
        Me.lblAttrGeneralDefinitionSource.TabIndex = 4
        Me.lblAttrGeneralDefinitionSource.Text = "Definition Source:"
        '
        'txtbxAttrGeneralDefinitionSource
        '
        Me.txtbxAttrGeneralDefinitionSource.Location = New System.Drawing.Point(140, 108)
        Me.txtbxAttrGeneralDefinitionSource.Name = "txtbxAttrGeneralDefinitionSource"
        Me.txtbxAttrGeneralDefinitionSource.Size = New System.Drawing.Size(420, 20)
        Me.txtbxAttrGeneralDefinitionSource.TabIndex = 5
        '
        'lblAttrGeneralValueAccuracy
        '
        Me.lblAttrGeneralValueAccuracy.AutoSize = True
        Me.lblAttrGeneralValueAccuracy.Location = New System.Drawing.Point(6, 137)
        Me.lblAttrGeneralValueAccuracy.Name = "lblAttrGeneralValueAccuracy"
        Me.lblAttrGeneralValueAccuracy.Size = New System.Drawing.Size(83, 13)
        Me.lblAttrGeneralValueAccuracy.TabIndex = 6
        Me.lblAttrGeneralValueAccuracy.Text = "Value Accuracy:"
        '
        'txtbxAttrGeneralValueAccuracy
        '
        Me.txtbxAttrGeneralValueAccuracy.Location = New System.Drawing.Point(140, 134)
        Me.txtbxAttrGeneralValueAccuracy.Name = "txtbxAttrGeneralValueAccuracy"
        Me.txtbxAttrGeneralValueAccuracy.Size = New System.Drawing.Size(420, 20)
        Me.txtbxAttrGeneralValueAccuracy.TabIndex = 7
        '
        'grpbxAttrGeneralAccuracyExplanation
        '
        Me.grpbxAttrGeneralAccuracyExplanation.Controls.Add(Me.txtbxAttrGeneralValueAccuracyExplanation)
        Me.grpbxAttrGeneralAccuracyExplanation.Location = New System.Drawing.Point(6, 160)
        Me.grpbxAttrGeneralAccuracyExplanation.Name = "grpbxAttrGeneralAccuracyExplanation"
        Me.grpbxAttrGeneralAccuracyExplanation.Size = New System.Drawing.Size(554, 100)
        Me.grpbxAttrGeneralAccuracyExplanation.TabIndex = 8
        Me.grpbxAttrGeneralAccuracyExplanation.TabStop = False
        Me.grpbxAttrGeneralAccuracyExplanation.Text = "Value Accuracy Explanation"
        '
        'txtbxAttrGeneralValueAccuracyExplanation
        '
        Me.txtbxAttrGeneralValueAccuracyExplanation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxAttrGeneralValueAccuracyExplanation.Location = New System.Drawing.Point(3, 16)
        Me.txtbxAttrGeneralValueAccuracyExplanation.Multiline = True
        Me.txtbxAttrGeneralValueAccuracyExplanation.Name = "txtbxAttrGeneralValueAccuracyExplanation"
        Me.txtbxAttrGeneralValueAccuracyExplanation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxAttrGeneralValueAccuracyExplanation.Size = New System.Drawing.Size(548, 81)
        Me.txtbxAttrGeneralValueAccuracyExplanation.TabIndex = 0
        '
        'lblAttrGeneralValueFrequency
        '
        Me.lblAttrGeneralValueFrequency.AutoSize = True
        Me.lblAttrGeneralValueFrequency.Location = New System.Drawing.Point(6, 271)
        Me.lblAttrGeneralValueFrequency.Name = "lblAttrGeneralValueFrequency"
        Me.lblAttrGeneralValueFrequency.Size = New System.Drawing.Size(124, 13)
        Me.lblAttrGeneralValueFrequency.TabIndex = 9
        Me.lblAttrGeneralValueFrequency.Text = "Measurement Frequency:"
        '
        'cmbxAttrGeneralMeasurementFrequency
        '
        Me.cmbxAttrGeneralMeasurementFrequency.FormattingEnabled = True
        Me.cmbxAttrGeneralMeasurementFrequency.Items.AddRange(New Object() {"Unknown", "As needed", "Irregular", "None planned"})
        Me.cmbxAttrGeneralMeasurementFrequency.Location = New System.Drawing.Point(140, 268)
        Me.cmbxAttrGeneralMeasurementFrequency.Name = "cmbxAttrGeneralMeasurementFrequency"
        Me.cmbxAttrGeneralMeasurementFrequency.Size = New System.Drawing.Size(200, 21)
        Me.cmbxAttrGeneralMeasurementFrequency.TabIndex = 10
        '
        'tbpgAttrDates
        '
        Me.tbpgAttrDates.Controls.Add(Me.grpbxAttrDatesEndingDate)
        Me.tbpgAttrDates.Controls.Add(Me.grpbxAttrDatesBeginningDate)
        Me.tbpgAttrDates.Controls.Add(Me.itmslctrCurrAttrDate)
        Me.tbpgAttrDates.Controls.Add(Me.lblAttrDatesCurrDate)
        Me.tbpgAttrDates.Location = New System.Drawing.Point(4, 22)
        Me.tbpgAttrDates.Name = "tbpgAttrDates"
        Me.tbpgAttrDates.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgAttrDates.Size = New System.Drawing.Size(572, 342)
        Me.tbpgAttrDates.TabIndex = 1
        Me.tbpgAttrDates.Text = "Dates"
        Me.tbpgAttrDates.UseVisualStyleBackColor = True
        '
        'lblAttrDatesCurrDate
        '
        Me.lblAttrDatesCurrDate.AutoSize = True
        Me.lblAttrDatesCurrDate.Location = New System.Drawing.Point(6, 11)
        Me.lblAttrDatesCurrDate.Name = "lblAttrDatesCurrDate"
        Me.lblAttrDatesCurrDate.Size = New System.Drawing.Size(70, 13)
        Me.lblAttrDatesCurrDate.TabIndex = 0
        Me.lblAttrDatesCurrDate.Text = "Current Date:"
        '
        'itmslctrCurrAttrDate
        '
        Me.itmslctrCurrAttrDate.Location = New System.Drawing.Point(110, 3)
        Me.itmslctrCurrAttrDate.Name = "itmslctrCurrAttrDate"
        Me.itmslctrCurrAttrDate.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrAttrDate.TabIndex = 1
        '
        'grpbxAttrDatesBeginningDate
        '
        Me.grpbxAttrDatesBeginningDate.Controls.Add(Me.txtbxAttrDatesBeginningDate)
        Me.grpbxAttrDatesBeginningDate.Location = New System.Drawing.Point(6, 39)
        Me.grpbxAttrDatesBeginningDate.Name = "grpbxAttrDatesBeginningDate"
        Me.grpbxAttrDatesBeginningDate.Size = New System.Drawing.Size(272, 48)
        Me.grpbxAttrDatesBeginningDate.TabIndex = 2
        Me.grpbxAttrDatesBeginningDate.TabStop = False
        Me.grpbxAttrDatesBeginningDate.Text = "Beginning Date"
        '
        'txtbxAttrDatesBeginningDate
        '
        Me.txtbxAttrDatesBeginningDate.Location = New System.Drawing.Point(6, 19)
        Me.txtbxAttrDatesBeginningDate.Name = "txtbxAttrDatesBeginningDate"
        Me.txtbxAttrDatesBeginningDate.Size = New System.Drawing.Size(260, 20)
        Me.txtbxAttrDatesBeginningDate.TabIndex = 0
        '
        'grpbxAttrDatesEndingDate
        '
        Me.grpbxAttrDatesEndingDate.Controls.Add(Me.txtbxAttrDatesEndingDate)
        Me.grpbxAttrDatesEndingDate.Location = New System.Drawing.Point(288, 39)
        Me.grpbxAttrDatesEndingDate.Name = "grpbxAttrDatesEndingDate"
        Me.grpbxAttrDatesEndingDate.Size = New System.Drawing.Size(272, 48)
        Me.grpbxAttrDatesEndingDate.TabIndex = 3
        Me.grpbxAttrDatesEndingDate.TabStop = False
        Me.grpbxAttrDatesEndingDate.Text = "Ending Date"
        '
        'txtbxAttrDatesEndingDate
        '
        Me.txtbxAttrDatesEndingDate.Location = New System.Drawing.Point(6, 19)
        Me.txtbxAttrDatesEndingDate.Name = "txtbxAttrDatesEndingDate"
        Me.txtbxAttrDatesEndingDate.Size = New System.Drawing.Size(260, 20)
        Me.txtbxAttrDatesEndingDate.TabIndex = 0
        '
        'tbpgAttrDomain
        '
        Me.tbpgAttrDomain.Controls.Add(Me.grpbxAttrDomainUnrepresentable)
        Me.tbpgAttrDomain.Controls.Add(Me.grpbxAttrDomainCodeset)
        Me.tbpgAttrDomain.Controls.Add(Me.grpbxAttrDomainRange)
        Me.tbpgAttrDomain.Controls.Add(Me.grpbxAttrDomainEnumerated)
        Me.tbpgAttrDomain.Controls.Add(Me.grpbxAttrDomainType)
        Me.tbpgAttrDomain.Controls.Add(Me.itmslctrCurrAttrDomain)
        Me.tbpgAttrDomain.Controls.Add(Me.lblAttrCurrDomain)
        Me.tbpgAttrDomain.Location = New System.Drawing.Point(4, 22)
        Me.tbpgAttrDomain.Name = "tbpgAttrDomain"
        Me.tbpgAttrDomain.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgAttrDomain.Size = New System.Drawing.Size(572, 342)
        Me.tbpgAttrDomain.TabIndex = 2
        Me.tbpgAttrDomain.Text = "Domain"
        Me.tbpgAttrDomain.UseVisualStyleBackColor = True
        '
        'lblAttrCurrDomain
        '
        Me.lblAttrCurrDomain.AutoSize = True
        Me.lblAttrCurrDomain.Location = New System.Drawing.Point(6, 11)
        Me.lblAttrCurrDomain.Name = "lblAttrCurrDomain"
        Me.lblAttrCurrDomain.Size = New System.Drawing.Size(80, 13)
        Me.lblAttrCurrDomain.TabIndex = 0
        Me.lblAttrCurrDomain.Text = "Current Domain:"
        '
        'itmslctrCurrAttrDomain
        '
        Me.itmslctrCurrAttrDomain.Location = New System.Drawing.Point(110, 3)
        Me.itmslctrCurrAttrDomain.Name = "itmslctrCurrAttrDomain"
        Me.itmslctrCurrAttrDomain.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrAttrDomain.TabIndex = 1
        '
        'grpbxAttrDomainType
        '
        Me.grpbxAttrDomainType.Controls.Add(Me.rdobtnAttrDomainUnrepresentable)
        Me.grpbxAttrDomainType.Controls.Add(Me.rdobtnAttrDomainCodeset)
        Me.grpbxAttrDomainType.Controls.Add(Me.rdobtnAttrDomainRange)
        Me.grpbxAttrDomainType.Controls.Add(Me.rdobtnAttrDomainEnumerated)
        Me.grpbxAttrDomainType.Location = New System.Drawing.Point(6, 36)
        Me.grpbxAttrDomainType.Name = "grpbxAttrDomainType"
        Me.grpbxAttrDomainType.Size = New System.Drawing.Size(554, 45)
        Me.grpbxAttrDomainType.TabIndex = 2
        Me.grpbxAttrDomainType.TabStop = False
        Me.grpbxAttrDomainType.Text = "Domain Type"
        '
        'rdobtnAttrDomainEnumerated
        '
        Me.rdobtnAttrDomainEnumerated.AutoSize = True
        Me.rdobtnAttrDomainEnumerated.Location = New System.Drawing.Point(10, 18)
        Me.rdobtnAttrDomainEnumerated.Name = "rdobtnAttrDomainEnumerated"
        Me.rdobtnAttrDomainEnumerated.Size = New System.Drawing.Size(81, 17)
        Me.rdobtnAttrDomainEnumerated.TabIndex = 0
        Me.rdobtnAttrDomainEnumerated.TabStop = True
        Me.rdobtnAttrDomainEnumerated.Text = "Enumerated"
        Me.rdobtnAttrDomainEnumerated.UseVisualStyleBackColor = True
        '
        'rdobtnAttrDomainRange
        '
        Me.rdobtnAttrDomainRange.AutoSize = True
        Me.rdobtnAttrDomainRange.Location = New System.Drawing.Point(130, 18)
        Me.rdobtnAttrDomainRange.Name = "rdobtnAttrDomainRange"
        Me.rdobtnAttrDomainRange.Size = New System.Drawing.Size(57, 17)
        Me.rdobtnAttrDomainRange.TabIndex = 1
        Me.rdobtnAttrDomainRange.TabStop = True
        Me.rdobtnAttrDomainRange.Text = "Range"
        Me.rdobtnAttrDomainRange.UseVisualStyleBackColor = True
        '
        'rdobtnAttrDomainCodeset
        '
        Me.rdobtnAttrDomainCodeset.AutoSize = True
        Me.rdobtnAttrDomainCodeset.Location = New System.Drawing.Point(230, 18)
        Me.rdobtnAttrDomainCodeset.Name = "rdobtnAttrDomainCodeset"
        Me.rdobtnAttrDomainCodeset.Size = New System.Drawing.Size(64, 17)
        Me.rdobtnAttrDomainCodeset.TabIndex = 2
        Me.rdobtnAttrDomainCodeset.TabStop = True
        Me.rdobtnAttrDomainCodeset.Text = "Codeset"
        Me.rdobtnAttrDomainCodeset.UseVisualStyleBackColor = True
        '
        'rdobtnAttrDomainUnrepresentable
        '
        Me.rdobtnAttrDomainUnrepresentable.AutoSize = True
        Me.rdobtnAttrDomainUnrepresentable.Location = New System.Drawing.Point(340, 18)
        Me.rdobtnAttrDomainUnrepresentable.Name = "rdobtnAttrDomainUnrepresentable"
        Me.rdobtnAttrDomainUnrepresentable.Size = New System.Drawing.Size(104, 17)
        Me.rdobtnAttrDomainUnrepresentable.TabIndex = 3
        Me.rdobtnAttrDomainUnrepresentable.TabStop = True
        Me.rdobtnAttrDomainUnrepresentable.Text = "Unrepresentable"
        Me.rdobtnAttrDomainUnrepresentable.UseVisualStyleBackColor = True
        '
        'grpbxAttrDomainEnumerated
        '
        Me.grpbxAttrDomainEnumerated.Controls.Add(Me.grpbxAttrDomainEnumValueDefinitionSource)
        Me.grpbxAttrDomainEnumerated.Controls.Add(Me.txtbxAttrDomainEnumValueDefinition)
        Me.grpbxAttrDomainEnumerated.Controls.Add(Me.lblAttrDomainEnumValueDefinition)
        Me.grpbxAttrDomainEnumerated.Controls.Add(Me.txtbxAttrDomainEnumValue)
        Me.grpbxAttrDomainEnumerated.Controls.Add(Me.lblAttrDomainEnumValue)
        Me.grpbxAttrDomainEnumerated.Controls.Add(Me.itmslctrCurrEnumerated)
        Me.grpbxAttrDomainEnumerated.Controls.Add(Me.lblAttrDomainEnumCurrEnum)
        Me.grpbxAttrDomainEnumerated.Location = New System.Drawing.Point(6, 84)
        Me.grpbxAttrDomainEnumerated.Name = "grpbxAttrDomainEnumerated"
        Me.grpbxAttrDomainEnumerated.Size = New System.Drawing.Size(554, 240)
        Me.grpbxAttrDomainEnumerated.TabIndex = 3
        Me.grpbxAttrDomainEnumerated.TabStop = False
        Me.grpbxAttrDomainEnumerated.Text = "Enumerated Domain"
        '
        'lblAttrDomainEnumCurrEnum
        '
        Me.lblAttrDomainEnumCurrEnum.AutoSize = True
        Me.lblAttrDomainEnumCurrEnum.Location = New System.Drawing.Point(6, 27)
        Me.lblAttrDomainEnumCurrEnum.Name = "lblAttrDomainEnumCurrEnum"
        Me.lblAttrDomainEnumCurrEnum.Size = New System.Drawing.Size(74, 13)
        Me.lblAttrDomainEnumCurrEnum.TabIndex = 0
        Me.lblAttrDomainEnumCurrEnum.Text = "Current Value:"
        '
        'itmslctrCurrEnumerated
        '
        Me.itmslctrCurrEnumerated.Location = New System.Drawing.Point(110, 18)
        Me.itmslctrCurrEnumerated.Name = "itmslctrCurrEnumerated"
        Me.itmslctrCurrEnumerated.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrEnumerated.TabIndex = 1
        '
        'lblAttrDomainEnumValue
        '
        Me.lblAttrDomainEnumValue.AutoSize = True
        Me.lblAttrDomainEnumValue.Location = New System.Drawing.Point(6, 57)
        Me.lblAttrDomainEnumValue.Name = "lblAttrDomainEnumValue"
        Me.lblAttrDomainEnumValue.Size = New System.Drawing.Size(37, 13)
        Me.lblAttrDomainEnumValue.TabIndex = 2
        Me.lblAttrDomainEnumValue.Text = "Value:"
        '
        'txtbxAttrDomainEnumValue
        '
        Me.txtbxAttrDomainEnumValue.Location = New System.Drawing.Point(110, 54)
        Me.txtbxAttrDomainEnumValue.Name = "txtbxAttrDomainEnumValue"
        Me.txtbxAttrDomainEnumValue.Size = New System.Drawing.Size(438, 20)
        Me.txtbxAttrDomainEnumValue.TabIndex = 3
        '
        'lblAttrDomainEnumValueDefinition
        '
        Me.lblAttrDomainEnumValueDefinition.AutoSize = True
        Me.lblAttrDomainEnumValueDefinition.Location = New System.Drawing.Point(6, 83)
        Me.lblAttrDomainEnumValueDefinition.Name = "lblAttrDomainEnumValueDefinition"
        Me.lblAttrDomainEnumValueDefinition.Size = New System.Drawing.Size(54, 13)
        Me.lblAttrDomainEnumValueDefinition.TabIndex = 4
        Me.lblAttrDomainEnumValueDefinition.Text = "Definition:"
        '
        'txtbxAttrDomainEnumValueDefinition
        '
        Me.txtbxAttrDomainEnumValueDefinition.Location = New System.Drawing.Point(110, 80)
        Me.txtbxAttrDomainEnumValueDefinition.Multiline = True
        Me.txtbxAttrDomainEnumValueDefinition.Name = "txtbxAttrDomainEnumValueDefinition"
        Me.txtbxAttrDomainEnumValueDefinition.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxAttrDomainEnumValueDefinition.Size = New System.Drawing.Size(438, 90)
        Me.txtbxAttrDomainEnumValueDefinition.TabIndex = 5
        '
        'grpbxAttrDomainEnumValueDefinitionSource
        '
        Me.grpbxAttrDomainEnumValueDefinitionSource.Controls.Add(Me.txtbxAttrDomainEnumValueDefinitionSource)
        Me.grpbxAttrDomainEnumValueDefinitionSource.Location = New System.Drawing.Point(6, 176)
        Me.grpbxAttrDomainEnumValueDefinitionSource.Name = "grpbxAttrDomainEnumValueDefinitionSource"
        Me.grpbxAttrDomainEnumValueDefinitionSource.Size = New System.Drawing.Size(542, 48)
        Me.grpbxAttrDomainEnumValueDefinitionSource.TabIndex = 6
        Me.grpbxAttrDomainEnumValueDefinitionSource.TabStop = False
        Me.grpbxAttrDomainEnumValueDefinitionSource.Text = "Definition Source"
        '
        'txtbxAttrDomainEnumValueDefinitionSource
        '
        Me.txtbxAttrDomainEnumValueDefinitionSource.Location = New System.Drawing.Point(6, 19)
        Me.txtbxAttrDomainEnumValueDefinitionSource.Name = "txtbxAttrDomainEnumValueDefinitionSource"
        Me.txtbxAttrDomainEnumValueDefinitionSource.Size = New System.Drawing.Size(530, 20)
        Me.txtbxAttrDomainEnumValueDefinitionSource.TabIndex = 0
        '
        'grpbxAttrDomainRange
        '
        Me.grpbxAttrDomainRange.Controls.Add(Me.txtbxAttrDomRangeMeasureResolution)
        Me.grpbxAttrDomainRange.Controls.Add(Me.lblAttrDomainRangeMeasureResolution)
        Me.grpbxAttrDomainRange.Controls.Add(Me.txtbxAttrDomRangeUnitOfMeasure)
        Me.grpbxAttrDomainRange.Controls.Add(Me.lblAttrDomainRangeUnitOfMeasure)
        Me.grpbxAttrDomainRange.Controls.Add(Me.txtbxAttrDomRangeMax)
        Me.grpbxAttrDomainRange.Controls.Add(Me.lblAttrDomainRangeMax)
        Me.grpbxAttrDomainRange.Controls.Add(Me.txtbxAttrDomRangeMin)
        Me.grpbxAttrDomainRange.Controls.Add(Me.lblAttrDomainRangeMin)
        Me.grpbxAttrDomainRange.Location = New System.Drawing.Point(6, 84)
        Me.grpbxAttrDomainRange.Name = "grpbxAttrDomainRange"
        Me.grpbxAttrDomainRange.Size = New System.Drawing.Size(554, 240)
        Me.grpbxAttrDomainRange.TabIndex = 4
        Me.grpbxAttrDomainRange.TabStop = False
        Me.grpbxAttrDomainRange.Text = "Range Domain"
        '
        'lblAttrDomainRangeMin
        '
        Me.lblAttrDomainRangeMin.AutoSize = True
        Me.lblAttrDomainRangeMin.Location = New System.Drawing.Point(6, 25)
        Me.lblAttrDomainRangeMin.Name = "lblAttrDomainRangeMin"
        Me.lblAttrDomainRangeMin.Size = New System.Drawing.Size(51, 13)
        Me.lblAttrDomainRangeMin.TabIndex = 0
        Me.lblAttrDomainRangeMin.Text = "Minimum:"
        '
        'txtbxAttrDomRangeMin
        '
        Me.txtbxAttrDomRangeMin.Location = New System.Drawing.Point(160, 22)
        Me.txtbxAttrDomRangeMin.Name = "txtbxAttrDomRangeMin"
        Me.txtbxAttrDomRangeMin.Size = New System.Drawing.Size(200, 20)
        Me.txtbxAttrDomRangeMin.TabIndex = 1
        '
        'lblAttrDomainRangeMax
        '
        Me.lblAttrDomainRangeMax.AutoSize = True
        Me.lblAttrDomainRangeMax.Location = New System.Drawing.Point(6, 51)
        Me.lblAttrDomainRangeMax.Name = "lblAttrDomainRangeMax"
        Me.lblAttrDomainRangeMax.Size = New System.Drawing.Size(54, 13)
        Me.lblAttrDomainRangeMax.TabIndex = 2
        Me.lblAttrDomainRangeMax.Text = "Maximum:"
        '
        'txtbxAttrDomRangeMax
        '
        Me.txtbxAttrDomRangeMax.Location = New System.Drawing.Point(160, 48)
        Me.txtbxAttrDomRangeMax.Name = "txtbxAttrDomRangeMax"
        Me.txtbxAttrDomRangeMax.Size = New System.Drawing.Size(200, 20)
        Me.txtbxAttrDomRangeMax.TabIndex = 3
        '
        'lblAttrDomainRangeUnitOfMeasure
        '
        Me.lblAttrDomainRangeUnitOfMeasure.AutoSize = True
        Me.lblAttrDomainRangeUnitOfMeasure.Location = New System.Drawing.Point(6, 77)
        Me.lblAttrDomainRangeUnitOfMeasure.Name = "lblAttrDomainRangeUnitOfMeasure"
        Me.lblAttrDomainRangeUnitOfMeasure.Size = New System.Drawing.Size(85, 13)
        Me.lblAttrDomainRangeUnitOfMeasure.TabIndex = 4
        Me.lblAttrDomainRangeUnitOfMeasure.Text = "Unit of Measure:"
        '
        'txtbxAttrDomRangeUnitOfMeasure
        '
        Me.txtbxAttrDomRangeUnitOfMeasure.Location = New System.Drawing.Point(160, 74)
        Me.txtbxAttrDomRangeUnitOfMeasure.Name = "txtbxAttrDomRangeUnitOfMeasure"
        Me.txtbxAttrDomRangeUnitOfMeasure.Size = New System.Drawing.Size(200, 20)
        Me.txtbxAttrDomRangeUnitOfMeasure.TabIndex = 5
        '
        'lblAttrDomainRangeMeasureResolution
        '
        Me.lblAttrDomainRangeMeasureResolution.AutoSize = True
        Me.lblAttrDomainRangeMeasureResolution.Location = New System.Drawing.Point(6, 103)
        Me.lblAttrDomainRangeMeasureResolution.Name = "lblAttrDomainRangeMeasureResolution"
        Me.lblAttrDomainRangeMeasureResolution.Size = New System.Drawing.Size(126, 13)
        Me.lblAttrDomainRangeMeasureResolution.TabIndex = 6
        Me.lblAttrDomainRangeMeasureResolution.Text = "Measurement Resolution:"
        '
        'txtbxAttrDomRangeMeasureResolution
        '
        Me.txtbxAttrDomRangeMeasureResolution.Location = New System.Drawing.Point(160, 100)
        Me.txtbxAttrDomRangeMeasureResolution.Name = "txtbxAttrDomRangeMeasureResolution"
        Me.txtbxAttrDomRangeMeasureResolution.Size = New System.Drawing.Size(200, 20)
        Me.txtbxAttrDomRangeMeasureResolution.TabIndex = 7
        '
        'grpbxAttrDomainCodeset
        '
        Me.grpbxAttrDomainCodeset.Controls.Add(Me.txtbxAttrDomCodesetSource)
        Me.grpbxAttrDomainCodeset.Controls.Add(Me.lblAttrDomCodesetSource)
        Me.grpbxAttrDomainCodeset.Controls.Add(Me.txtbxAttrDomCodesetName)
        Me.grpbxAttrDomainCodeset.Controls.Add(Me.lblAttrDomCodesetName)
        Me.grpbxAttrDomainCodeset.Location = New System.Drawing.Point(6, 84)
        Me.grpbxAttrDomainCodeset.Name = "grpbxAttrDomainCodeset"
        Me.grpbxAttrDomainCodeset.Size = New System.Drawing.Size(554, 240)
        Me.grpbxAttrDomainCodeset.TabIndex = 5
        Me.grpbxAttrDomainCodeset.TabStop = False
        Me.grpbxAttrDomainCodeset.Text = "Codeset Domain"
        '
        'lblAttrDomCodesetName
        '
        Me.lblAttrDomCodesetName.AutoSize = True
        Me.lblAttrDomCodesetName.Location = New System.Drawing.Point(6, 25)
        Me.lblAttrDomCodesetName.Name = "lblAttrDomCodesetName"
        Me.lblAttrDomCodesetName.Size = New System.Drawing.Size(38, 13)
        Me.lblAttrDomCodesetName.TabIndex = 0
        Me.lblAttrDomCodesetName.Text = "Name:"
        '
        'txtbxAttrDomCodesetName
        '
        Me.txtbxAttrDomCodesetName.Location = New System.Drawing.Point(110, 22)
        Me.txtbxAttrDomCodesetName.Name = "txtbxAttrDomCodesetName"
        Me.txtbxAttrDomCodesetName.Size = New System.Drawing.Size(438, 20)
        Me.txtbxAttrDomCodesetName.TabIndex = 1
        '
        'lblAttrDomCodesetSource
        '
        Me.lblAttrDomCodesetSource.AutoSize = True
        Me.lblAttrDomCodesetSource.Location = New System.Drawing.Point(6, 51)
        Me.lblAttrDomCodesetSource.Name = "lblAttrDomCodesetSource"
        Me.lblAttrDomCodesetSource.Size = New System.Drawing.Size(44, 13)
        Me.lblAttrDomCodesetSource.TabIndex = 2
        Me.lblAttrDomCodesetSource.Text = "Source:"
        '
        'txtbxAttrDomCodesetSource
        '
        Me.txtbxAttrDomCodesetSource.Location = New System.Drawing.Point(110, 48)
        Me.txtbxAttrDomCodesetSource.Name = "txtbxAttrDomCodesetSource"
        Me.txtbxAttrDomCodesetSource.Size = New System.Drawing.Size(438, 20)
        Me.txtbxAttrDomCodesetSource.TabIndex = 3
        '
        'grpbxAttrDomainUnrepresentable
        '
        Me.grpbxAttrDomainUnrepresentable.Controls.Add(Me.txtbxAttrDomUnrepresentable)
        Me.grpbxAttrDomainUnrepresentable.Controls.Add(Me.lblAttrDomUnrepresentable)
        Me.grpbxAttrDomainUnrepresentable.Location = New System.Drawing.Point(6, 84)
        Me.grpbxAttrDomainUnrepresentable.Name = "grpbxAttrDomainUnrepresentable"
        Me.grpbxAttrDomainUnrepresentable.Size = New System.Drawing.Size(554, 240)
        Me.grpbxAttrDomainUnrepresentable.TabIndex = 6
        Me.grpbxAttrDomainUnrepresentable.TabStop = False
        Me.grpbxAttrDomainUnrepresentable.Text = "Unrepresentable Domain"
        '
        'lblAttrDomUnrepresentable
        '
        Me.lblAttrDomUnrepresentable.AutoSize = True
        Me.lblAttrDomUnrepresentable.Location = New System.Drawing.Point(6, 22)
        Me.lblAttrDomUnrepresentable.Name = "lblAttrDomUnrepresentable"
        Me.lblAttrDomUnrepresentable.Size = New System.Drawing.Size(63, 13)
        Me.lblAttrDomUnrepresentable.TabIndex = 0
        Me.lblAttrDomUnrepresentable.Text = "Description:"
        '
        'txtbxAttrDomUnrepresentable
        '
        Me.txtbxAttrDomUnrepresentable.Location = New System.Drawing.Point(6, 41)
        Me.txtbxAttrDomUnrepresentable.Multiline = True
        Me.txtbxAttrDomUnrepresentable.Name = "txtbxAttrDomUnrepresentable"
        Me.txtbxAttrDomUnrepresentable.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxAttrDomUnrepresentable.Size = New System.Drawing.Size(542, 190)
        Me.txtbxAttrDomUnrepresentable.TabIndex = 1
        Me.grpbxAttrDomainUnrepresentable.ResumeLayout(False)
        Me.grpbxAttrDomainUnrepresentable.PerformLayout()
        Me.grpbxAttrDomainCodeset.ResumeLayout(False)
        Me.grpbxAttrDomainCodeset.PerformLayout()
        Me.grpbxAttrDomainRange.ResumeLayout(False)
        Me.grpbxAttrDomainRange.PerformLayout()
        Me.grpbxAttrDomainEnumValueDefinitionSource.ResumeLayout(False)
        Me.grpbxAttrDomainEnumValueDefinitionSource.PerformLayout()
        Me.grpbxAttrDomainEnumerated.ResumeLayout(False)
        Me.grpbxAttrDomainEnumerated.PerformLayout()
        Me.grpbxAttrDomainType.ResumeLayout(False)
        Me.grpbxAttrDomainType.PerformLayout()
        Me.tbpgAttrDomain.ResumeLayout(False)
        Me.tbpgAttrDomain.PerformLayout()
        Me.grpbxAttrDatesEndingDate.ResumeLayout(False)
        Me.grpbxAttrDatesEndingDate.PerformLayout()
        Me.grpbxAttrDatesBeginningDate.ResumeLayout(False)
        Me.grpbxAttrDatesBeginningDate.PerformLayout()
        Me.tbpgAttrDates.ResumeLayout(False)
        Me.tbpgAttrDates.PerformLayout()
        Me.grpbxAttrGeneralAccuracyExplanation.ResumeLayout(False)
        Me.grpbxAttrGeneralAccuracyExplanation.PerformLayout()
        Me.tbpgAttrGeneral.ResumeLayout(False)
        Me.tbpgAttrGeneral.PerformLayout()
        Me.tbctrlAttribute.ResumeLayout(False)
        Me.tbpgAttribute.ResumeLayout(False)
        Me.tbpgAttribute.PerformLayout()
        Me.tbpgEntityType.ResumeLayout(False)
        Me.tbpgEntityType.PerformLayout()
        Me.tbctrlDetailEntities.ResumeLayout(False)
        Me.grpbxCurrEntityAttributeDetailCitation.ResumeLayout(False)
        Me.grpbxCurrEntityAttributeDetailCitation.PerformLayout()
        Me.grpbxEntityAttributeDetailCitations.ResumeLayout(False)
        Me.grpbxEntityAttributeDetailCitations.PerformLayout()
        Me.grpbxEntityAttributeOverview.ResumeLayout(False)
        Me.grpbxEntityAttributeOverview.PerformLayout()

    End Sub

End Class
