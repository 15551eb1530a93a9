Partial Class frmEditMetadata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Data Quality panels: attribute accuracy, logical consistency, completeness, positional
    ''' accuracy, lineage and cloud cover. InitializeComponent calls it once the panels exist.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeDataQualityPanels()
        Me.grpbxAccuracyReport = New System.Windows.Forms.GroupBox
        Me.txtbxAccuracyReport = New System.Windows.Forms.TextBox
        Me.grpbxAccuracyAssesment = New System.Windows.Forms.GroupBox
        Me.lblCurrAssessment = New System.Windows.Forms.Label
        Me.itmslctrCurrAccuracyAssessment = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblAssessValue = New System.Windows.Forms.Label
        Me.txtbxAssessValue = New System.Windows.Forms.TextBox
        Me.grpbxAssessExplanation = New System.Windows.Forms.GroupBox
        Me.txtbxAssessExplanation = New System.Windows.Forms.TextBox
        Me.grpbxLogicalConsist = New System.Windows.Forms.GroupBox
        Me.txtbxLogicalConsistency = New System.Windows.Forms.TextBox
        Me.grpbxCompleteness = New System.Windows.Forms.GroupBox
        Me.txtbxCompleteness = New System.Windows.Forms.TextBox
        Me.tbctrlPositionalAccuracy = New System.Windows.Forms.TabControl
        Me.tbpgHorizontal = New System.Windows.Forms.TabPage
        Me.grpbxHorizontalAccuracyReport = New System.Windows.Forms.GroupBox
        Me.txtbxHorizontalAccuracyReport = New System.Windows.Forms.TextBox
        Me.grpbxHorizontalAccuracyAssessment = New System.Windows.Forms.GroupBox
        Me.lblHorizCurrAssessment = New System.Windows.Forms.Label
        Me.itmslctrCurrHorizAccuracyAssessment = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblHorizValue = New System.Windows.Forms.Label
        Me.txtbxHorizontalValue = New System.Windows.Forms.TextBox
        Me.grpbxHorizontalExplanation = New System.Windows.Forms.GroupBox
        Me.txtbxHorizontalExplanation = New System.Windows.Forms.TextBox
        Me.tbpgVertical = New System.Windows.Forms.TabPage
        Me.grpbxVerticalAccuracyReport = New System.Windows.Forms.GroupBox
        Me.txtbxVerticalAccuracyReport = New System.Windows.Forms.TextBox
        Me.grpbxVerticalAccuracyAssessment = New System.Windows.Forms.GroupBox
        Me.lblCurrVertAssessment = New System.Windows.Forms.Label
        Me.itmslctrCurrVertAccuracyAssessment = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblCurrVertValue = New System.Windows.Forms.Label
        Me.txtbxVerticalValue = New System.Windows.Forms.TextBox
        Me.grpbxVerticalExplanation = New System.Windows.Forms.GroupBox
        Me.txtbxVerticalExplanation = New System.Windows.Forms.TextBox
        Me.tbctrlLineage = New System.Windows.Forms.TabControl
        Me.tbpgSourceInfo = New System.Windows.Forms.TabPage
        Me.lblCurrSource = New System.Windows.Forms.Label
        Me.itmslctrCurrLineageSource = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.tbctrlSourceInfo = New System.Windows.Forms.TabControl
        Me.tbpgSourceInfoGeneral = New System.Windows.Forms.TabPage
        Me.lblSourceCitationTitle = New System.Windows.Forms.Label
        Me.txtbxSourceCitationTitle = New System.Windows.Forms.TextBox
        Me.btnSourceCitationDetails = New System.Windows.Forms.Button
        Me.lblScaleDenominator = New System.Windows.Forms.Label
        Me.txtbxSourceScaleDenominator = New System.Windows.Forms.TextBox
        Me.lblSourceMediaType = New System.Windows.Forms.Label
        Me.cmbxSourceMediaType = New System.Windows.Forms.ComboBox
        Me.lblCitationAbbreviation = New System.Windows.Forms.Label
        Me.txtbxCitationAbbreviation = New System.Windows.Forms.TextBox
        Me.grpbxSourceContribution = New System.Windows.Forms.GroupBox
        Me.txtbxSourceContribution = New System.Windows.Forms.TextBox
        Me.tbpgSourceTimePeriod = New System.Windows.Forms.TabPage
        Me.lblSourceCurrentnessReference = New System.Windows.Forms.Label
        Me.cmbxSourceCurrentnessReference = New System.Windows.Forms.ComboBox
        Me.rdobtnSourceSingDateTime = New System.Windows.Forms.RadioButton
        Me.rdobtnSourceRangeDateTime = New System.Windows.Forms.RadioButton
        Me.rdobtnSourceMultDateTime = New System.Windows.Forms.RadioButton
        Me.pnlSourceSingDateTime = New System.Windows.Forms.Panel
        Me.lblSourceSingDate = New System.Windows.Forms.Label
        Me.cmbxSourceSingDate = New System.Windows.Forms.ComboBox
        Me.lblSourceSingTime = New System.Windows.Forms.Label
        Me.cmbxSourceSingTime = New System.Windows.Forms.ComboBox
        Me.pnlSourceRangeDateTime = New System.Windows.Forms.Panel
        Me.lblSourceStartDate = New System.Windows.Forms.Label
        Me.cmbxSourceStartDate = New System.Windows.Forms.ComboBox
        Me.lblSourceStartTime = New System.Windows.Forms.Label
        Me.cmbxSourceStartTime = New System.Windows.Forms.ComboBox
        Me.lblSourceStopDate = New System.Windows.Forms.Label
        Me.cmbxSourceStopDate = New System.Windows.Forms.ComboBox
        Me.lblSourceStopTime = New System.Windows.Forms.Label
        Me.cmbxSourceStopTime = New System.Windows.Forms.ComboBox
        Me.pnlSourceMultDateTime = New System.Windows.Forms.Panel
        Me.lblSourceCurrDateTime = New System.Windows.Forms.Label
        Me.itmslctrCurrLineageMultDateTime = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblSourceMultDate = New System.Windows.Forms.Label
        Me.cmbxSourceMultDate = New System.Windows.Forms.ComboBox
        Me.lblSourceMultTime = New System.Windows.Forms.Label
        Me.cmbxSourceMultTime = New System.Windows.Forms.ComboBox
        Me.tbpgProcessStep = New System.Windows.Forms.TabPage
        Me.lblCurrProcStep = New System.Windows.Forms.Label
        Me.itmslctrCurrProcessStep = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.grpbxProcessDescription = New System.Windows.Forms.GroupBox
        Me.txtbxProcDescription = New System.Windows.Forms.TextBox
        Me.lblProcDate = New System.Windows.Forms.Label
        Me.cmbxLineageProcessDate = New System.Windows.Forms.ComboBox
        Me.lblProcTime = New System.Windows.Forms.Label
        Me.cmbxLineageProcessTime = New System.Windows.Forms.ComboBox
        Me.lblProcContact = New System.Windows.Forms.Label
        Me.txtbxProcContact = New System.Windows.Forms.TextBox
        Me.btnProcContactDetails = New System.Windows.Forms.Button
        Me.grpbxUsedCitationAbbrev = New System.Windows.Forms.GroupBox
        Me.itmslctrCurrUsedCitationAbbrev = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblCurrUsedCitationAbbreviation = New System.Windows.Forms.Label
        Me.txtbxCurrUsedCitationAbbreviation = New System.Windows.Forms.TextBox
        Me.grpbxProducedCitationAbbrev = New System.Windows.Forms.GroupBox
        Me.itmslctrCurrProducedCitationAbbrev = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblCurrProducedCitationAbbreviation = New System.Windows.Forms.Label
        Me.txtbxCurrProducedCitationAbbreviation = New System.Windows.Forms.TextBox
        Me.lblCloudCover = New System.Windows.Forms.Label
        Me.txtbxCloudCover = New System.Windows.Forms.TextBox
        Me.grpbxAccuracyReport.SuspendLayout()
        Me.grpbxAccuracyAssesment.SuspendLayout()
        Me.grpbxAssessExplanation.SuspendLayout()
        Me.grpbxLogicalConsist.SuspendLayout()
        Me.grpbxCompleteness.SuspendLayout()
        Me.tbctrlPositionalAccuracy.SuspendLayout()
        Me.tbpgHorizontal.SuspendLayout()
        Me.grpbxHorizontalAccuracyReport.SuspendLayout()
        Me.grpbxHorizontalAccuracyAssessment.SuspendLayout()
        Me.grpbxHorizontalExplanation.SuspendLayout()
        Me.tbpgVertical.SuspendLayout()
        Me.grpbxVerticalAccuracyReport.SuspendLayout()
        Me.grpbxVerticalAccuracyAssessment.SuspendLayout()
        Me.grpbxVerticalExplanation.SuspendLayout()
        Me.tbctrlLineage.SuspendLayout()
        Me.tbpgSourceInfo.SuspendLayout()
        Me.tbctrlSourceInfo.SuspendLayout()
        Me.tbpgSourceInfoGeneral.SuspendLayout()
        Me.grpbxSourceContribution.SuspendLayout()
        Me.tbpgSourceTimePeriod.SuspendLayout()
        Me.pnlSourceSingDateTime.SuspendLayout()
        Me.pnlSourceRangeDateTime.SuspendLayout()
        Me.pnlSourceMultDateTime.SuspendLayout()
        Me.tbpgProcessStep.SuspendLayout()
        Me.grpbxProcessDescription.SuspendLayout()
        Me.grpbxUsedCitationAbbrev.SuspendLayout()
        Me.grpbxProducedCitationAbbrev.SuspendLayout()
        '
        'pnlAttrAccuracy
        '
        Me.pnlAttrAccuracy.Controls.Add(Me.grpbxAccuracyAssesment)
        Me.pnlAttrAccuracy.Controls.Add(Me.grpbxAccuracyReport)
        '
        'pnlConsistencyReport
        '
        Me.pnlConsistencyReport.Controls.Add(Me.grpbxLogicalConsist)
        '
        'pnlCompletenessReport
        '
        Me.pnlCompletenessReport.Controls.Add(Me.grpbxCompleteness)
        '
        'pnlPositionalAccuracy
        '
        Me.pnlPositionalAccuracy.Controls.Add(Me.tbctrlPositionalAccuracy)
        '
        'pnlLineage
        '
        Me.pnlLineage.Controls.Add(Me.tbctrlLineage)
        '
        'pnlCloudCover
        '
        Me.pnlCloudCover.Controls.Add(Me.txtbxCloudCover)
        Me.pnlCloudCover.Controls.Add(Me.lblCloudCover)
        '
        'grpbxAccuracyReport
        '
        Me.grpbxAccuracyReport.Controls.Add(Me.txtbxAccuracyReport)
        Me.grpbxAccuracyReport.Location = New System.Drawing.Point(3, 3)
        Me.grpbxAccuracyReport.Name = "grpbxAccuracyReport"
        Me.grpbxAccuracyReport.Size = New System.Drawing.Size(600, 170)
        Me.grpbxAccuracyReport.TabIndex = 0
        Me.grpbxAccuracyReport.TabStop = False
        Me.grpbxAccuracyReport.Text = "Attribute Accuracy Report"
        '
        'txtbxAccuracyReport
        '
        Me.txtbxAccuracyReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxAccuracyReport.Location = New System.Drawing.Point(3, 16)
        Me.txtbxAccuracyReport.Multiline = True
        Me.txtbxAccuracyReport.Name = "txtbxAccuracyReport"
        Me.txtbxAccuracyReport.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxAccuracyReport.Size = New System.Drawing.Size(594, 151)
        Me.txtbxAccuracyReport.TabIndex = 0
        '
        'grpbxAccuracyAssesment
        '
        Me.grpbxAccuracyAssesment.Controls.Add(Me.grpbxAssessExplanation)
        Me.grpbxAccuracyAssesment.Controls.Add(Me.txtbxAssessValue)
        Me.grpbxAccuracyAssesment.Controls.Add(Me.lblAssessValue)
        Me.grpbxAccuracyAssesment.Controls.Add(Me.itmslctrCurrAccuracyAssessment)
        Me.grpbxAccuracyAssesment.Controls.Add(Me.lblCurrAssessment)
        Me.grpbxAccuracyAssesment.Location = New System.Drawing.Point(3, 179)
        Me.grpbxAccuracyAssesment.Name = "grpbxAccuracyAssesment"
        Me.grpbxAccuracyAssesment.Size = New System.Drawing.Size(600, 290)
        Me.grpbxAccuracyAssesment.TabIndex = 1
        Me.grpbxAccuracyAssesment.TabStop = False
        Me.grpbxAccuracyAssesment.Text = "Quantitative Attribute Accuracy Assessment"
        '
        'lblCurrAssessment
        '
        Me.lblCurrAssessment.AutoSize = True
        Me.lblCurrAssessment.Location = New System.Drawing.Point(6, 24)
        Me.lblCurrAssessment.Name = "lblCurrAssessment"
        Me.lblCurrAssessment.Size = New System.Drawing.Size(104, 13)
        Me.lblCurrAssessment.TabIndex = 0
        Me.lblCurrAssessment.Text = "Current Assessment:"
        '
        'itmslctrCurrAccuracyAssessment
        '
        Me.itmslctrCurrAccuracyAssessment.Location = New System.Drawing.Point(130, 16)
        Me.itmslctrCurrAccuracyAssessment.Maximum = 0
        Me.itmslctrCurrAccuracyAssessment.Name = "itmslctrCurrAccuracyAssessment"
        Me.itmslctrCurrAccuracyAssessment.Size = New System.Drawing.Size(464, 30)
        Me.itmslctrCurrAccuracyAssessment.TabIndex = 1
        '
        'lblAssessValue
        '
        Me.lblAssessValue.AutoSize = True
        Me.lblAssessValue.Location = New System.Drawing.Point(6, 55)
        Me.lblAssessValue.Name = "lblAssessValue"
        Me.lblAssessValue.Size = New System.Drawing.Size(33, 13)
        Me.lblAssessValue.TabIndex = 2
        Me.lblAssessValue.Text = "Value:"
        '
        'txtbxAssessValue
        '
        Me.txtbxAssessValue.Location = New System.Drawing.Point(130, 52)
        Me.txtbxAssessValue.Name = "txtbxAssessValue"
        Me.txtbxAssessValue.Size = New System.Drawing.Size(464, 20)
        Me.txtbxAssessValue.TabIndex = 3
        '
        'grpbxAssessExplanation
        '
        Me.grpbxAssessExplanation.Controls.Add(Me.txtbxAssessExplanation)
        Me.grpbxAssessExplanation.Location = New System.Drawing.Point(6, 80)
        Me.grpbxAssessExplanation.Name = "grpbxAssessExplanation"
        Me.grpbxAssessExplanation.Size = New System.Drawing.Size(588, 204)
        Me.grpbxAssessExplanation.TabIndex = 4
        Me.grpbxAssessExplanation.TabStop = False
        Me.grpbxAssessExplanation.Text = "Explanation"
        '
        'txtbxAssessExplanation
        '
        Me.txtbxAssessExplanation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxAssessExplanation.Location = New System.Drawing.Point(3, 16)
        Me.txtbxAssessExplanation.Multiline = True
        Me.txtbxAssessExplanation.Name = "txtbxAssessExplanation"
        Me.txtbxAssessExplanation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxAssessExplanation.Size = New System.Drawing.Size(582, 185)
        Me.txtbxAssessExplanation.TabIndex = 0
        '
        'grpbxLogicalConsist
        '
        Me.grpbxLogicalConsist.Controls.Add(Me.txtbxLogicalConsistency)
        Me.grpbxLogicalConsist.Location = New System.Drawing.Point(3, 3)
        Me.grpbxLogicalConsist.Name = "grpbxLogicalConsist"
        Me.grpbxLogicalConsist.Size = New System.Drawing.Size(600, 466)
        Me.grpbxLogicalConsist.TabIndex = 0
        Me.grpbxLogicalConsist.TabStop = False
        Me.grpbxLogicalConsist.Text = "Logical Consistency Report"
        '
        'txtbxLogicalConsistency
        '
        Me.txtbxLogicalConsistency.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxLogicalConsistency.Location = New System.Drawing.Point(3, 16)
        Me.txtbxLogicalConsistency.Multiline = True
        Me.txtbxLogicalConsistency.Name = "txtbxLogicalConsistency"
        Me.txtbxLogicalConsistency.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxLogicalConsistency.Size = New System.Drawing.Size(594, 447)
        Me.txtbxLogicalConsistency.TabIndex = 0
        '
        'grpbxCompleteness
        '
        Me.grpbxCompleteness.Controls.Add(Me.txtbxCompleteness)
        Me.grpbxCompleteness.Location = New System.Drawing.Point(3, 3)
        Me.grpbxCompleteness.Name = "grpbxCompleteness"
        Me.grpbxCompleteness.Size = New System.Drawing.Size(600, 466)
        Me.grpbxCompleteness.TabIndex = 0
        Me.grpbxCompleteness.TabStop = False
        Me.grpbxCompleteness.Text = "Completeness Report"
        '
        'txtbxCompleteness
        '
        Me.txtbxCompleteness.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxCompleteness.Location = New System.Drawing.Point(3, 16)
        Me.txtbxCompleteness.Multiline = True
        Me.txtbxCompleteness.Name = "txtbxCompleteness"
        Me.txtbxCompleteness.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxCompleteness.Size = New System.Drawing.Size(594, 447)
        Me.txtbxCompleteness.TabIndex = 0
        '
        'tbctrlPositionalAccuracy
        '
        Me.tbctrlPositionalAccuracy.Controls.Add(Me.tbpgHorizontal)
        Me.tbctrlPositionalAccuracy.Controls.Add(Me.tbpgVertical)
        Me.tbctrlPositionalAccuracy.Location = New System.Drawing.Point(3, 3)
        Me.tbctrlPositionalAccuracy.Name = "tbctrlPositionalAccuracy"
        Me.tbctrlPositionalAccuracy.SelectedIndex = 0
        Me.tbctrlPositionalAccuracy.Size = New System.Drawing.Size(600, 466)
        Me.tbctrlPositionalAccuracy.TabIndex = 0
        '
        'tbpgHorizontal
        '
        Me.tbpgHorizontal.Controls.Add(Me.grpbxHorizontalAccuracyAssessment)
        Me.tbpgHorizontal.Controls.Add(Me.grpbxHorizontalAccuracyReport)
        Me.tbpgHorizontal.Location = New System.Drawing.Point(4, 22)
        Me.tbpgHorizontal.Name = "tbpgHorizontal"
        Me.tbpgHorizontal.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgHorizontal.Size = New System.Drawing.Size(592, 440)
        Me.tbpgHorizontal.TabIndex = 0
        Me.tbpgHorizontal.Text = "Horizontal"
        Me.tbpgHorizontal.UseVisualStyleBackColor = True
        '
        'grpbxHorizontalAccuracyReport
        '
        Me.grpbxHorizontalAccuracyReport.Controls.Add(Me.txtbxHorizontalAccuracyReport)
        Me.grpbxHorizontalAccuracyReport.Location = New System.Drawing.Point(6, 6)
        Me.grpbxHorizontalAccuracyReport.Name = "grpbxHorizontalAccuracyReport"
        Me.grpbxHorizontalAccuracyReport.Size = New System.Drawing.Size(580, 150)
        Me.grpbxHorizontalAccuracyReport.TabIndex = 0
        Me.grpbxHorizontalAccuracyReport.TabStop = False
        Me.grpbxHorizontalAccuracyReport.Text = "Horizontal Positional Accuracy Report"
        '
        'txtbxHorizontalAccuracyReport
        '
        Me.txtbxHorizontalAccuracyReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxHorizontalAccuracyReport.Location = New System.Drawing.Point(3, 16)
        Me.txtbxHorizontalAccuracyReport.Multiline = True
        Me.txtbxHorizontalAccuracyReport.Name = "txtbxHorizontalAccuracyReport"
        Me.txtbxHorizontalAccuracyReport.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxHorizontalAccuracyReport.Size = New System.Drawing.Size(574, 131)
        Me.txtbxHorizontalAccuracyReport.TabIndex = 0
        '
        'grpbxHorizontalAccuracyAssessment
        '
        Me.grpbxHorizontalAccuracyAssessment.Controls.Add(Me.grpbxHorizontalExplanation)
        Me.grpbxHorizontalAccuracyAssessment.Controls.Add(Me.txtbxHorizontalValue)
        Me.grpbxHorizontalAccuracyAssessment.Controls.Add(Me.lblHorizValue)
        Me.grpbxHorizontalAccuracyAssessment.Controls.Add(Me.itmslctrCurrHorizAccuracyAssessment)
        Me.grpbxHorizontalAccuracyAssessment.Controls.Add(Me.lblHorizCurrAssessment)
        Me.grpbxHorizontalAccuracyAssessment.Location = New System.Drawing.Point(6, 162)
        Me.grpbxHorizontalAccuracyAssessment.Name = "grpbxHorizontalAccuracyAssessment"
        Me.grpbxHorizontalAccuracyAssessment.Size = New System.Drawing.Size(580, 272)
        Me.grpbxHorizontalAccuracyAssessment.TabIndex = 1
        Me.grpbxHorizontalAccuracyAssessment.TabStop = False
        Me.grpbxHorizontalAccuracyAssessment.Text = "Quantitative Horizontal Positional Accuracy Assessment"
        '
        'lblHorizCurrAssessment
        '
        Me.lblHorizCurrAssessment.AutoSize = True
        Me.lblHorizCurrAssessment.Location = New System.Drawing.Point(6, 24)
        Me.lblHorizCurrAssessment.Name = "lblHorizCurrAssessment"
        Me.lblHorizCurrAssessment.Size = New System.Drawing.Size(104, 13)
        Me.lblHorizCurrAssessment.TabIndex = 0
        Me.lblHorizCurrAssessment.Text = "Current Assessment:"
        '
        'itmslctrCurrHorizAccuracyAssessment
        '
        Me.itmslctrCurrHorizAccuracyAssessment.Location = New System.Drawing.Point(130, 16)
        Me.itmslctrCurrHorizAccuracyAssessment.Maximum = 0
        Me.itmslctrCurrHorizAccuracyAssessment.Name = "itmslctrCurrHorizAccuracyAssessment"
        Me.itmslctrCurrHorizAccuracyAssessment.Size = New System.Drawing.Size(444, 30)
        Me.itmslctrCurrHorizAccuracyAssessment.TabIndex = 1
        '
        'lblHorizValue
        '
        Me.lblHorizValue.AutoSize = True
        Me.lblHorizValue.Location = New System.Drawing.Point(6, 55)
        Me.lblHorizValue.Name = "lblHorizValue"
        Me.lblHorizValue.Size = New System.Drawing.Size(82, 13)
        Me.lblHorizValue.TabIndex = 2
        Me.lblHorizValue.Text = "Value (meters):"
        '
        'txtbxHorizontalValue
        '
        Me.txtbxHorizontalValue.Location = New System.Drawing.Point(130, 52)
        Me.txtbxHorizontalValue.Name = "txtbxHorizontalValue"
        Me.txtbxHorizontalValue.Size = New System.Drawing.Size(444, 20)
        Me.txtbxHorizontalValue.TabIndex = 3
        '
        'grpbxHorizontalExplanation
        '
        Me.grpbxHorizontalExplanation.Controls.Add(Me.txtbxHorizontalExplanation)
        Me.grpbxHorizontalExplanation.Location = New System.Drawing.Point(6, 80)
        Me.grpbxHorizontalExplanation.Name = "grpbxHorizontalExplanation"
        Me.grpbxHorizontalExplanation.Size = New System.Drawing.Size(568, 186)
        Me.grpbxHorizontalExplanation.TabIndex = 4
        Me.grpbxHorizontalExplanation.TabStop = False
        Me.grpbxHorizontalExplanation.Text = "Explanation"
        '
        'txtbxHorizontalExplanation
        '
        Me.txtbxHorizontalExplanation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxHorizontalExplanation.Location = New System.Drawing.Point(3, 16)
        Me.txtbxHorizontalExplanation.Multiline = True
        Me.txtbxHorizontalExplanation.Name = "txtbxHorizontalExplanation"
        Me.txtbxHorizontalExplanation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxHorizontalExplanation.Size = New System.Drawing.Size(562, 167)
        Me.txtbxHorizontalExplanation.TabIndex = 0
        '
        'tbpgVertical
        '
        Me.tbpgVertical.Controls.Add(Me.grpbxVerticalAccuracyAssessment)
        Me.tbpgVertical.Controls.Add(Me.grpbxVerticalAccuracyReport)
        Me.tbpgVertical.Location = New System.Drawing.Point(4, 22)
        Me.tbpgVertical.Name = "tbpgVertical"
        Me.tbpgVertical.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgVertical.Size = New System.Drawing.Size(592, 440)
        Me.tbpgVertical.TabIndex = 1
        Me.tbpgVertical.Text = "Vertical"
        Me.tbpgVertical.UseVisualStyleBackColor = True
        '
        'grpbxVerticalAccuracyReport
        '
        Me.grpbxVerticalAccuracyReport.Controls.Add(Me.txtbxVerticalAccuracyReport)
        Me.grpbxVerticalAccuracyReport.Location = New System.Drawing.Point(6, 6)
        Me.grpbxVerticalAccuracyReport.Name = "grpbxVerticalAccuracyReport"
        Me.grpbxVerticalAccuracyReport.Size = New System.Drawing.Size(580, 150)
        Me.grpbxVerticalAccuracyReport.TabIndex = 0
        Me.grpbxVerticalAccuracyReport.TabStop = False
        Me.grpbxVerticalAccuracyReport.Text = "Vertical Positional Accuracy Report"
        '
        'txtbxVerticalAccuracyReport
        '
        Me.txtbxVerticalAccuracyReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxVerticalAccuracyReport.Location = New System.Drawing.Point(3, 16)
        Me.txtbxVerticalAccuracyReport.Multiline = True
        Me.txtbxVerticalAccuracyReport.Name = "txtbxVerticalAccuracyReport"
        Me.txtbxVerticalAccuracyReport.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxVerticalAccuracyReport.Size = New System.Drawing.Size(574, 131)
        Me.txtbxVerticalAccuracyReport.TabIndex = 0
        '
        'grpbxVerticalAccuracyAssessment
        '
        Me.grpbxVerticalAccuracyAssessment.Controls.Add(Me.grpbxVerticalExplanation)
        Me.grpbxVerticalAccuracyAssessment.Controls.Add(Me.txtbxVerticalValue)
        Me.grpbxVerticalAccuracyAssessment.Controls.Add(Me.lblCurrVertValue)
        Me.grpbxVerticalAccuracyAssessment.Controls.Add(Me.itmslctrCurrVertAccuracyAssessment)
        Me.grpbxVerticalAccuracyAssessment.Controls.Add(Me.lblCurrVertAssessment)
        Me.grpbxVerticalAccuracyAssessment.Location = New System.Drawing.Point(6, 162)
        Me.grpbxVerticalAccuracyAssessment.Name = "grpbxVerticalAccuracyAssessment"
        Me.grpbxVerticalAccuracyAssessment.Size = New System.Drawing.Size(580, 272)
        Me.grpbxVerticalAccuracyAssessment.TabIndex = 1
        Me.grpbxVerticalAccuracyAssessment.TabStop = False
        Me.grpbxVerticalAccuracyAssessment.Text = "Quantitative Vertical Positional Accuracy Assessment"
        '
        'lblCurrVertAssessment
        '
        Me.lblCurrVertAssessment.AutoSize = True
        Me.lblCurrVertAssessment.Location = New System.Drawing.Point(6, 24)
        Me.lblCurrVertAssessment.Name = "lblCurrVertAssessment"
        Me.lblCurrVertAssessment.Size = New System.Drawing.Size(104, 13)
        Me.lblCurrVertAssessment.TabIndex = 0
        Me.lblCurrVertAssessment.Text = "Current Assessment:"
        '
        'itmslctrCurrVertAccuracyAssessment
        '
        Me.itmslctrCurrVertAccuracyAssessment.Location = New System.Drawing.Point(130, 16)
        Me.itmslctrCurrVertAccuracyAssessment.Maximum = 0
        Me.itmslctrCurrVertAccuracyAssessment.Name = "itmslctrCurrVertAccuracyAssessment"
        Me.itmslctrCurrVertAccuracyAssessment.Size = New System.Drawing.Size(444, 30)
        Me.itmslctrCurrVertAccuracyAssessment.TabIndex = 1
        '
        'lblCurrVertValue
        '
        Me.lblCurrVertValue.AutoSize = True
        Me.lblCurrVertValue.Location = New System.Drawing.Point(6, 55)
        Me.lblCurrVertValue.Name = "lblCurrVertValue"
        Me.lblCurrVertValue.Size = New System.Drawing.Size(82, 13)
        Me.lblCurrVertValue.TabIndex = 2
        Me.lblCurrVertValue.Text = "Value (meters):"
        '
        'txtbxVerticalValue
        '
        Me.txtbxVerticalValue.Location = New System.Drawing.Point(130, 52)
        Me.txtbxVerticalValue.Name = "txtbxVerticalValue"
        Me.txtbxVerticalValue.Size = New System.Drawing.Size(444, 20)
        Me.txtbxVerticalValue.TabIndex = 3
        '
        'grpbxVerticalExplanation
        '
        Me.grpbxVerticalExplanation.Controls.Add(Me.txtbxVerticalExplanation)
        Me.grpbxVerticalExplanation.Location = New System.Drawing.Point(6, 80)
        Me.grpbxVerticalExplanation.Name = "grpbxVerticalExplanation"
        Me.grpbxVerticalExplanation.Size = New System.Drawing.Size(568, 186)
        Me.grpbxVerticalExplanation.TabIndex = 4
        Me.grpbxVerticalExplanation.TabStop = False
        Me.grpbxVerticalExplanation.Text = "Explanation"
        '
        'txtbxVerticalExplanation
        '
        Me.txtbxVerticalExplanation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxVerticalExplanation.Location = New System.Drawing.Point(3, 16)
        Me.txtbxVerticalExplanation.Multiline = True
        Me.txtbxVerticalExplanation.Name = "txtbxVerticalExplanation"
        Me.txtbxVerticalExplanation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxVerticalExplanation.Size = New System.Drawing.Size(562, 167)
        Me.txtbxVerticalExplanation.TabIndex = 0
        '
        'tbctrlLineage
        '
        Me.tbctrlLineage.Controls.Add(Me.tbpgSourceInfo)
        Me.tbctrlLineage.Controls.Add(Me.tbpgProcessStep)
        Me.tbctrlLineage.Location = New System.Drawing.Point(3, 3)
        Me.tbctrlLineage.Name = "tbctrlLineage"
        Me.tbctrlLineage.SelectedIndex = 0
        Me.tbctrlLineage.Size = New System.Drawing.Size(600, 466)
        Me.tbctrlLineage.TabIndex = 0
        '
        'tbpgSourceInfo
        '
        Me.tbpgSourceInfo.Controls.Add(Me.tbctrlSourceInfo)
        Me.tbpgSourceInfo.Controls.Add(Me.itmslctrCurrLineageSource)
        Me.tbpgSourceInfo.Controls.Add(Me.lblCurrSource)
        Me.tbpgSourceInfo.Location = New System.Drawing.Point(4, 22)
        Me.tbpgSourceInfo.Name = "tbpgSourceInfo"
        Me.tbpgSourceInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgSourceInfo.Size = New System.Drawing.Size(592, 440)
        Me.tbpgSourceInfo.TabIndex = 0
        Me.tbpgSourceInfo.Text = "Source Information"
        Me.tbpgSourceInfo.UseVisualStyleBackColor = True
        '
        'lblCurrSource
        '
        Me.lblCurrSource.AutoSize = True
        Me.lblCurrSource.Location = New System.Drawing.Point(6, 14)
        Me.lblCurrSource.Name = "lblCurrSource"
        Me.lblCurrSource.Size = New System.Drawing.Size(82, 13)
        Me.lblCurrSource.TabIndex = 0
        Me.lblCurrSource.Text = "Current Source:"
        '
        'itmslctrCurrLineageSource
        '
        Me.itmslctrCurrLineageSource.Location = New System.Drawing.Point(130, 6)
        Me.itmslctrCurrLineageSource.Maximum = 0
        Me.itmslctrCurrLineageSource.Name = "itmslctrCurrLineageSource"
        Me.itmslctrCurrLineageSource.Size = New System.Drawing.Size(456, 30)
        Me.itmslctrCurrLineageSource.TabIndex = 1
        '
        'tbctrlSourceInfo
        '
        Me.tbctrlSourceInfo.Controls.Add(Me.tbpgSourceInfoGeneral)
        Me.tbctrlSourceInfo.Controls.Add(Me.tbpgSourceTimePeriod)
        Me.tbctrlSourceInfo.Location = New System.Drawing.Point(6, 42)
        Me.tbctrlSourceInfo.Name = "tbctrlSourceInfo"
        Me.tbctrlSourceInfo.SelectedIndex = 0
        Me.tbctrlSourceInfo.Size = New System.Drawing.Size(580, 392)
        Me.tbctrlSourceInfo.TabIndex = 2
        '
        'tbpgSourceInfoGeneral
        '
        Me.tbpgSourceInfoGeneral.Controls.Add(Me.grpbxSourceContribution)
        Me.tbpgSourceInfoGeneral.Controls.Add(Me.txtbxCitationAbbreviation)
        Me.tbpgSourceInfoGeneral.Controls.Add(Me.lblCitationAbbreviation)
        Me.tbpgSourceInfoGeneral.Controls.Add(Me.cmbxSourceMediaType)
        Me.tbpgSourceInfoGeneral.Controls.Add(Me.lblSourceMediaType)
        Me.tbpgSourceInfoGeneral.Controls.Add(Me.txtbxSourceScaleDenominator)
        Me.tbpgSourceInfoGeneral.Controls.Add(Me.lblScaleDenominator)
        Me.tbpgSourceInfoGeneral.Controls.Add(Me.btnSourceCitationDetails)
        Me.tbpgSourceInfoGeneral.Controls.Add(Me.txtbxSourceCitationTitle)
        Me.tbpgSourceInfoGeneral.Controls.Add(Me.lblSourceCitationTitle)
        Me.tbpgSourceInfoGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tbpgSourceInfoGeneral.Name = "tbpgSourceInfoGeneral"
        Me.tbpgSourceInfoGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgSourceInfoGeneral.Size = New System.Drawing.Size(572, 366)
        Me.tbpgSourceInfoGeneral.TabIndex = 0
        Me.tbpgSourceInfoGeneral.Text = "General"
        Me.tbpgSourceInfoGeneral.UseVisualStyleBackColor = True
        '
        'lblSourceCitationTitle
        '
        Me.lblSourceCitationTitle.AutoSize = True
        Me.lblSourceCitationTitle.Location = New System.Drawing.Point(6, 9)
        Me.lblSourceCitationTitle.Name = "lblSourceCitationTitle"
        Me.lblSourceCitationTitle.Size = New System.Drawing.Size(82, 13)
        Me.lblSourceCitationTitle.TabIndex = 0
        Me.lblSourceCitationTitle.Text = "Citation Title:"
        '
        'txtbxSourceCitationTitle
        '
        Me.txtbxSourceCitationTitle.Location = New System.Drawing.Point(130, 6)
        Me.txtbxSourceCitationTitle.Name = "txtbxSourceCitationTitle"
        Me.txtbxSourceCitationTitle.ReadOnly = True
        Me.txtbxSourceCitationTitle.Size = New System.Drawing.Size(350, 20)
        Me.txtbxSourceCitationTitle.TabIndex = 1
        '
        'btnSourceCitationDetails
        '
        Me.btnSourceCitationDetails.Location = New System.Drawing.Point(486, 4)
        Me.btnSourceCitationDetails.Name = "btnSourceCitationDetails"
        Me.btnSourceCitationDetails.Size = New System.Drawing.Size(75, 23)
        Me.btnSourceCitationDetails.TabIndex = 2
        Me.btnSourceCitationDetails.Text = "Details..."
        Me.btnSourceCitationDetails.UseVisualStyleBackColor = True
        '
        'lblScaleDenominator
        '
        Me.lblScaleDenominator.AutoSize = True
        Me.lblScaleDenominator.Location = New System.Drawing.Point(6, 37)
        Me.lblScaleDenominator.Name = "lblScaleDenominator"
        Me.lblScaleDenominator.Size = New System.Drawing.Size(99, 13)
        Me.lblScaleDenominator.TabIndex = 3
        Me.lblScaleDenominator.Text = "Scale Denominator:"
        '
        'txtbxSourceScaleDenominator
        '
        Me.txtbxSourceScaleDenominator.Location = New System.Drawing.Point(130, 34)
        Me.txtbxSourceScaleDenominator.Name = "txtbxSourceScaleDenominator"
        Me.txtbxSourceScaleDenominator.Size = New System.Drawing.Size(150, 20)
        Me.txtbxSourceScaleDenominator.TabIndex = 4
        '
        'lblSourceMediaType
        '
        Me.lblSourceMediaType.AutoSize = True
        Me.lblSourceMediaType.Location = New System.Drawing.Point(6, 64)
        Me.lblSourceMediaType.Name = "lblSourceMediaType"
        Me.lblSourceMediaType.Size = New System.Drawing.Size(115, 13)
        Me.lblSourceMediaType.TabIndex = 5
        Me.lblSourceMediaType.Text = "Type of Source Media:"
        '
        'cmbxSourceMediaType
        '
        Me.cmbxSourceMediaType.FormattingEnabled = True
        Me.cmbxSourceMediaType.Items.AddRange(New Object() {"paper", "stable-base material", "microfiche", "microfilm", "audiocassette", "chart", "filmstrip", "transparency", "videocassette", "videodisc", "videotape", "physical model", "computer program", "disc", "cartridge tape", "magnetic tape", "online", "CD-ROM", "electronic bulletin board", "electronic mail system"})
        Me.cmbxSourceMediaType.Location = New System.Drawing.Point(130, 61)
        Me.cmbxSourceMediaType.Name = "cmbxSourceMediaType"
        Me.cmbxSourceMediaType.Size = New System.Drawing.Size(250, 21)
        Me.cmbxSourceMediaType.TabIndex = 6
        '
        'lblCitationAbbreviation
        '
        Me.lblCitationAbbreviation.AutoSize = True
        Me.lblCitationAbbreviation.Location = New System.Drawing.Point(6, 92)
        Me.lblCitationAbbreviation.Name = "lblCitationAbbreviation"
        Me.lblCitationAbbreviation.Size = New System.Drawing.Size(121, 13)
        Me.lblCitationAbbreviation.TabIndex = 7
        Me.lblCitationAbbreviation.Text = "Citation Abbreviation:"
        '
        'txtbxCitationAbbreviation
        '
        Me.txtbxCitationAbbreviation.Location = New System.Drawing.Point(130, 89)
        Me.txtbxCitationAbbreviation.Name = "txtbxCitationAbbreviation"
        Me.txtbxCitationAbbreviation.Size = New System.Drawing.Size(150, 20)
        Me.txtbxCitationAbbreviation.TabIndex = 8
        '
        'grpbxSourceContribution
        '
        Me.grpbxSourceContribution.Controls.Add(Me.txtbxSourceContribution)
        Me.grpbxSourceContribution.Location = New System.Drawing.Point(6, 118)
        Me.grpbxSourceContribution.Name = "grpbxSourceContribution"
        Me.grpbxSourceContribution.Size = New System.Drawing.Size(560, 242)
        Me.grpbxSourceContribution.TabIndex = 9
        Me.grpbxSourceContribution.TabStop = False
        Me.grpbxSourceContribution.Text = "Source Contribution"
        '
        'txtbxSourceContribution
        '
        Me.txtbxSourceContribution.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxSourceContribution.Location = New System.Drawing.Point(3, 16)
        Me.txtbxSourceContribution.Multiline = True
        Me.txtbxSourceContribution.Name = "txtbxSourceContribution"
        Me.txtbxSourceContribution.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxSourceContribution.Size = New System.Drawing.Size(554, 223)
        Me.txtbxSourceContribution.TabIndex = 0
        '
        'tbpgSourceTimePeriod
        '
        Me.tbpgSourceTimePeriod.Controls.Add(Me.pnlSourceMultDateTime)
        Me.tbpgSourceTimePeriod.Controls.Add(Me.pnlSourceRangeDateTime)
        Me.tbpgSourceTimePeriod.Controls.Add(Me.pnlSourceSingDateTime)
        Me.tbpgSourceTimePeriod.Controls.Add(Me.rdobtnSourceMultDateTime)
        Me.tbpgSourceTimePeriod.Controls.Add(Me.rdobtnSourceRangeDateTime)
        Me.tbpgSourceTimePeriod.Controls.Add(Me.rdobtnSourceSingDateTime)
        Me.tbpgSourceTimePeriod.Controls.Add(Me.cmbxSourceCurrentnessReference)
        Me.tbpgSourceTimePeriod.Controls.Add(Me.lblSourceCurrentnessReference)
        Me.tbpgSourceTimePeriod.Location = New System.Drawing.Point(4, 22)
        Me.tbpgSourceTimePeriod.Name = "tbpgSourceTimePeriod"
        Me.tbpgSourceTimePeriod.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgSourceTimePeriod.Size = New System.Drawing.Size(572, 366)
        Me.tbpgSourceTimePeriod.TabIndex = 1
        Me.tbpgSourceTimePeriod.Text = "Time Period of Content"
        Me.tbpgSourceTimePeriod.UseVisualStyleBackColor = True
        '
        'lblSourceCurrentnessReference
        '
        Me.lblSourceCurrentnessReference.AutoSize = True
        Me.lblSourceCurrentnessReference.Location = New System.Drawing.Point(6, 9)
        Me.lblSourceCurrentnessReference.Name = "lblSourceCurrentnessReference"
        Me.lblSourceCurrentnessReference.Size = New System.Drawing.Size(121, 13)
        Me.lblSourceCurrentnessReference.TabIndex = 0
        Me.lblSourceCurrentnessReference.Text = "Currentness Reference:"
        '
        'cmbxSourceCurrentnessReference
        '
        Me.cmbxSourceCurrentnessReference.FormattingEnabled = True
        Me.cmbxSourceCurrentnessReference.Items.AddRange(New Object() {"ground condition", "publication date"})
        Me.cmbxSourceCurrentnessReference.Location = New System.Drawing.Point(130, 6)
        Me.cmbxSourceCurrentnessReference.Name = "cmbxSourceCurrentnessReference"
        Me.cmbxSourceCurrentnessReference.Size = New System.Drawing.Size(250, 21)
        Me.cmbxSourceCurrentnessReference.TabIndex = 1
        '
        'rdobtnSourceSingDateTime
        '
        Me.rdobtnSourceSingDateTime.AutoSize = True
        Me.rdobtnSourceSingDateTime.Location = New System.Drawing.Point(9, 38)
        Me.rdobtnSourceSingDateTime.Name = "rdobtnSourceSingDateTime"
        Me.rdobtnSourceSingDateTime.Size = New System.Drawing.Size(108, 17)
        Me.rdobtnSourceSingDateTime.TabIndex = 2
        Me.rdobtnSourceSingDateTime.TabStop = True
        Me.rdobtnSourceSingDateTime.Text = "Single Date/Time"
        Me.rdobtnSourceSingDateTime.UseVisualStyleBackColor = True
        '
        'rdobtnSourceRangeDateTime
        '
        Me.rdobtnSourceRangeDateTime.AutoSize = True
        Me.rdobtnSourceRangeDateTime.Location = New System.Drawing.Point(170, 38)
        Me.rdobtnSourceRangeDateTime.Name = "rdobtnSourceRangeDateTime"
        Me.rdobtnSourceRangeDateTime.Size = New System.Drawing.Size(130, 17)
        Me.rdobtnSourceRangeDateTime.TabIndex = 3
        Me.rdobtnSourceRangeDateTime.TabStop = True
        Me.rdobtnSourceRangeDateTime.Text = "Range of Dates/Times"
        Me.rdobtnSourceRangeDateTime.UseVisualStyleBackColor = True
        '
        'rdobtnSourceMultDateTime
        '
        Me.rdobtnSourceMultDateTime.AutoSize = True
        Me.rdobtnSourceMultDateTime.Location = New System.Drawing.Point(360, 38)
        Me.rdobtnSourceMultDateTime.Name = "rdobtnSourceMultDateTime"
        Me.rdobtnSourceMultDateTime.Size = New System.Drawing.Size(130, 17)
        Me.rdobtnSourceMultDateTime.TabIndex = 4
        Me.rdobtnSourceMultDateTime.TabStop = True
        Me.rdobtnSourceMultDateTime.Text = "Multiple Dates/Times"
        Me.rdobtnSourceMultDateTime.UseVisualStyleBackColor = True
        '
        'pnlSourceSingDateTime
        '
        Me.pnlSourceSingDateTime.Controls.Add(Me.cmbxSourceSingTime)
        Me.pnlSourceSingDateTime.Controls.Add(Me.lblSourceSingTime)
        Me.pnlSourceSingDateTime.Controls.Add(Me.cmbxSourceSingDate)
        Me.pnlSourceSingDateTime.Controls.Add(Me.lblSourceSingDate)
        Me.pnlSourceSingDateTime.Location = New System.Drawing.Point(6, 66)
        Me.pnlSourceSingDateTime.Name = "pnlSourceSingDateTime"
        Me.pnlSourceSingDateTime.Size = New System.Drawing.Size(560, 120)
        Me.pnlSourceSingDateTime.TabIndex = 5
        Me.pnlSourceSingDateTime.Visible = False
        '
        'lblSourceSingDate
        '
        Me.lblSourceSingDate.AutoSize = True
        Me.lblSourceSingDate.Location = New System.Drawing.Point(3, 6)
        Me.lblSourceSingDate.Name = "lblSourceSingDate"
        Me.lblSourceSingDate.Size = New System.Drawing.Size(77, 13)
        Me.lblSourceSingDate.TabIndex = 0
        Me.lblSourceSingDate.Text = "Calendar Date:"
        '
        'cmbxSourceSingDate
        '
        Me.cmbxSourceSingDate.FormattingEnabled = True
        Me.cmbxSourceSingDate.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxSourceSingDate.Location = New System.Drawing.Point(124, 3)
        Me.cmbxSourceSingDate.Name = "cmbxSourceSingDate"
        Me.cmbxSourceSingDate.Size = New System.Drawing.Size(150, 21)
        Me.cmbxSourceSingDate.TabIndex = 1
        '
        'lblSourceSingTime
        '
        Me.lblSourceSingTime.AutoSize = True
        Me.lblSourceSingTime.Location = New System.Drawing.Point(3, 33)
        Me.lblSourceSingTime.Name = "lblSourceSingTime"
        Me.lblSourceSingTime.Size = New System.Drawing.Size(66, 13)
        Me.lblSourceSingTime.TabIndex = 2
        Me.lblSourceSingTime.Text = "Time of Day:"
        '
        'cmbxSourceSingTime
        '
        Me.cmbxSourceSingTime.FormattingEnabled = True
        Me.cmbxSourceSingTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxSourceSingTime.Location = New System.Drawing.Point(124, 30)
        Me.cmbxSourceSingTime.Name = "cmbxSourceSingTime"
        Me.cmbxSourceSingTime.Size = New System.Drawing.Size(150, 21)
        Me.cmbxSourceSingTime.TabIndex = 3
        '
        'pnlSourceRangeDateTime
        '
        Me.pnlSourceRangeDateTime.Controls.Add(Me.cmbxSourceStopTime)
        Me.pnlSourceRangeDateTime.Controls.Add(Me.lblSourceStopTime)
        Me.pnlSourceRangeDateTime.Controls.Add(Me.cmbxSourceStopDate)
        Me.pnlSourceRangeDateTime.Controls.Add(Me.lblSourceStopDate)
        Me.pnlSourceRangeDateTime.Controls.Add(Me.cmbxSourceStartTime)
        Me.pnlSourceRangeDateTime.Controls.Add(Me.lblSourceStartTime)
        Me.pnlSourceRangeDateTime.Controls.Add(Me.cmbxSourceStartDate)
        Me.pnlSourceRangeDateTime.Controls.Add(Me.lblSourceStartDate)
        Me.pnlSourceRangeDateTime.Location = New System.Drawing.Point(6, 66)
        Me.pnlSourceRangeDateTime.Name = "pnlSourceRangeDateTime"
        Me.pnlSourceRangeDateTime.Size = New System.Drawing.Size(560, 120)
        Me.pnlSourceRangeDateTime.TabIndex = 6
        Me.pnlSourceRangeDateTime.Visible = False
        '
        'lblSourceStartDate
        '
        Me.lblSourceStartDate.AutoSize = True
        Me.lblSourceStartDate.Location = New System.Drawing.Point(3, 6)
        Me.lblSourceStartDate.Name = "lblSourceStartDate"
        Me.lblSourceStartDate.Size = New System.Drawing.Size(82, 13)
        Me.lblSourceStartDate.TabIndex = 0
        Me.lblSourceStartDate.Text = "Beginning Date:"
        '
        'cmbxSourceStartDate
        '
        Me.cmbxSourceStartDate.FormattingEnabled = True
        Me.cmbxSourceStartDate.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxSourceStartDate.Location = New System.Drawing.Point(124, 3)
        Me.cmbxSourceStartDate.Name = "cmbxSourceStartDate"
        Me.cmbxSourceStartDate.Size = New System.Drawing.Size(150, 21)
        Me.cmbxSourceStartDate.TabIndex = 1
        '
        'lblSourceStartTime
        '
        Me.lblSourceStartTime.AutoSize = True
        Me.lblSourceStartTime.Location = New System.Drawing.Point(3, 33)
        Me.lblSourceStartTime.Name = "lblSourceStartTime"
        Me.lblSourceStartTime.Size = New System.Drawing.Size(82, 13)
        Me.lblSourceStartTime.TabIndex = 2
        Me.lblSourceStartTime.Text = "Beginning Time:"
        '
        'cmbxSourceStartTime
        '
        Me.cmbxSourceStartTime.FormattingEnabled = True
        Me.cmbxSourceStartTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxSourceStartTime.Location = New System.Drawing.Point(124, 30)
        Me.cmbxSourceStartTime.Name = "cmbxSourceStartTime"
        Me.cmbxSourceStartTime.Size = New System.Drawing.Size(150, 21)
        Me.cmbxSourceStartTime.TabIndex = 3
        '
        'lblSourceStopDate
        '
        Me.lblSourceStopDate.AutoSize = True
        Me.lblSourceStopDate.Location = New System.Drawing.Point(3, 60)
        Me.lblSourceStopDate.Name = "lblSourceStopDate"
        Me.lblSourceStopDate.Size = New System.Drawing.Size(66, 13)
        Me.lblSourceStopDate.TabIndex = 4
        Me.lblSourceStopDate.Text = "Ending Date:"
        '
        'cmbxSourceStopDate
        '
        Me.cmbxSourceStopDate.FormattingEnabled = True
        Me.cmbxSourceStopDate.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxSourceStopDate.Location = New System.Drawing.Point(124, 57)
        Me.cmbxSourceStopDate.Name = "cmbxSourceStopDate"
        Me.cmbxSourceStopDate.Size = New System.Drawing.Size(150, 21)
        Me.cmbxSourceStopDate.TabIndex = 5
        '
        'lblSourceStopTime
        '
        Me.lblSourceStopTime.AutoSize = True
        Me.lblSourceStopTime.Location = New System.Drawing.Point(3, 87)
        Me.lblSourceStopTime.Name = "lblSourceStopTime"
        Me.lblSourceStopTime.Size = New System.Drawing.Size(66, 13)
        Me.lblSourceStopTime.TabIndex = 6
        Me.lblSourceStopTime.Text = "Ending Time:"
        '
        'cmbxSourceStopTime
        '
        Me.cmbxSourceStopTime.FormattingEnabled = True
        Me.cmbxSourceStopTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxSourceStopTime.Location = New System.Drawing.Point(124, 84)
        Me.cmbxSourceStopTime.Name = "cmbxSourceStopTime"
        Me.cmbxSourceStopTime.Size = New System.Drawing.Size(150, 21)
        Me.cmbxSourceStopTime.TabIndex = 7
        '
        'pnlSourceMultDateTime
        '
        Me.pnlSourceMultDateTime.Controls.Add(Me.cmbxSourceMultTime)
        Me.pnlSourceMultDateTime.Controls.Add(Me.lblSourceMultTime)
        Me.pnlSourceMultDateTime.Controls.Add(Me.cmbxSourceMultDate)
        Me.pnlSourceMultDateTime.Controls.Add(Me.lblSourceMultDate)
        Me.pnlSourceMultDateTime.Controls.Add(Me.itmslctrCurrLineageMultDateTime)
        Me.pnlSourceMultDateTime.Controls.Add(Me.lblSourceCurrDateTime)
        Me.pnlSourceMultDateTime.Location = New System.Drawing.Point(6, 66)
        Me.pnlSourceMultDateTime.Name = "pnlSourceMultDateTime"
        Me.pnlSourceMultDateTime.Size = New System.Drawing.Size(560, 120)
        Me.pnlSourceMultDateTime.TabIndex = 7
        Me.pnlSourceMultDateTime.Visible = False
        '
        'lblSourceCurrDateTime
        '
        Me.lblSourceCurrDateTime.AutoSize = True
        Me.lblSourceCurrDateTime.Location = New System.Drawing.Point(3, 11)
        Me.lblSourceCurrDateTime.Name = "lblSourceCurrDateTime"
        Me.lblSourceCurrDateTime.Size = New System.Drawing.Size(99, 13)
        Me.lblSourceCurrDateTime.TabIndex = 0
        Me.lblSourceCurrDateTime.Text = "Current Date/Time:"
        '
        'itmslctrCurrLineageMultDateTime
        '
        Me.itmslctrCurrLineageMultDateTime.Location = New System.Drawing.Point(124, 3)
        Me.itmslctrCurrLineageMultDateTime.Maximum = 0
        Me.itmslctrCurrLineageMultDateTime.Name = "itmslctrCurrLineageMultDateTime"
        Me.itmslctrCurrLineageMultDateTime.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrLineageMultDateTime.TabIndex = 1
        '
        'lblSourceMultDate
        '
        Me.lblSourceMultDate.AutoSize = True
        Me.lblSourceMultDate.Location = New System.Drawing.Point(3, 42)
        Me.lblSourceMultDate.Name = "lblSourceMultDate"
        Me.lblSourceMultDate.Size = New System.Drawing.Size(77, 13)
        Me.lblSourceMultDate.TabIndex = 2
        Me.lblSourceMultDate.Text = "Calendar Date:"
        '
        'cmbxSourceMultDate
        '
        Me.cmbxSourceMultDate.FormattingEnabled = True
        Me.cmbxSourceMultDate.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxSourceMultDate.Location = New System.Drawing.Point(124, 39)
        Me.cmbxSourceMultDate.Name = "cmbxSourceMultDate"
        Me.cmbxSourceMultDate.Size = New System.Drawing.Size(150, 21)
        Me.cmbxSourceMultDate.TabIndex = 3
        '
        'lblSourceMultTime
        '
        Me.lblSourceMultTime.AutoSize = True
        Me.lblSourceMultTime.Location = New System.Drawing.Point(3, 69)
        Me.lblSourceMultTime.Name = "lblSourceMultTime"
        Me.lblSourceMultTime.Size = New System.Drawing.Size(66, 13)
        Me.lblSourceMultTime.TabIndex = 4
        Me.lblSourceMultTime.Text = "Time of Day:"
        '
        'cmbxSourceMultTime
        '
        Me.cmbxSourceMultTime.FormattingEnabled = True
        Me.cmbxSourceMultTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxSourceMultTime.Location = New System.Drawing.Point(124, 66)
        Me.cmbxSourceMultTime.Name = "cmbxSourceMultTime"
        Me.cmbxSourceMultTime.Size = New System.Drawing.Size(150, 21)
        Me.cmbxSourceMultTime.TabIndex = 5
        '
        'tbpgProcessStep
        '
        Me.tbpgProcessStep.Controls.Add(Me.grpbxProducedCitationAbbrev)
        Me.tbpgProcessStep.Controls.Add(Me.grpbxUsedCitationAbbrev)
        Me.tbpgProcessStep.Controls.Add(Me.btnProcContactDetails)
        Me.tbpgProcessStep.Controls.Add(Me.txtbxProcContact)
        Me.tbpgProcessStep.Controls.Add(Me.lblProcContact)
        Me.tbpgProcessStep.Controls.Add(Me.cmbxLineageProcessTime)
        Me.tbpgProcessStep.Controls.Add(Me.lblProcTime)
        Me.tbpgProcessStep.Controls.Add(Me.cmbxLineageProcessDate)
        Me.tbpgProcessStep.Controls.Add(Me.lblProcDate)
        Me.tbpgProcessStep.Controls.Add(Me.grpbxProcessDescription)
        Me.tbpgProcessStep.Controls.Add(Me.itmslctrCurrProcessStep)
        Me.tbpgProcessStep.Controls.Add(Me.lblCurrProcStep)
        Me.tbpgProcessStep.Location = New System.Drawing.Point(4, 22)
        Me.tbpgProcessStep.Name = "tbpgProcessStep"
        Me.tbpgProcessStep.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgProcessStep.Size = New System.Drawing.Size(592, 440)
        Me.tbpgProcessStep.TabIndex = 1
        Me.tbpgProcessStep.Text = "Process Steps"
        Me.tbpgProcessStep.UseVisualStyleBackColor = True
        '
        'lblCurrProcStep
        '
        Me.lblCurrProcStep.AutoSize = True
        Me.lblCurrProcStep.Location = New System.Drawing.Point(6, 14)
        Me.lblCurrProcStep.Name = "lblCurrProcStep"
        Me.lblCurrProcStep.Size = New System.Drawing.Size(115, 13)
        Me.lblCurrProcStep.TabIndex = 0
        Me.lblCurrProcStep.Text = "Current Process Step:"
        '
        'itmslctrCurrProcessStep
        '
        Me.itmslctrCurrProcessStep.Location = New System.Drawing.Point(130, 6)
        Me.itmslctrCurrProcessStep.Maximum = 0
        Me.itmslctrCurrProcessStep.Name = "itmslctrCurrProcessStep"
        Me.itmslctrCurrProcessStep.Size = New System.Drawing.Size(456, 30)
        Me.itmslctrCurrProcessStep.TabIndex = 1
        '
        'grpbxProcessDescription
        '
        Me.grpbxProcessDescription.Controls.Add(Me.txtbxProcDescription)
        Me.grpbxProcessDescription.Location = New System.Drawing.Point(6, 40)
        Me.grpbxProcessDescription.Name = "grpbxProcessDescription"
        Me.grpbxProcessDescription.Size = New System.Drawing.Size(580, 150)
        Me.grpbxProcessDescription.TabIndex = 2
        Me.grpbxProcessDescription.TabStop = False
        Me.grpbxProcessDescription.Text = "Process Description"
        '
        'txtbxProcDescription
        '
        Me.txtbxProcDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxProcDescription.Location = New System.Drawing.Point(3, 16)
        Me.txtbxProcDescription.Multiline = True
        Me.txtbxProcDescription.Name = "txtbxProcDescription"
        Me.txtbxProcDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxProcDescription.Size = New System.Drawing.Size(574, 131)
        Me.txtbxProcDescription.TabIndex = 0
        '
        'lblProcDate
        '
        Me.lblProcDate.AutoSize = True
        Me.lblProcDate.Location = New System.Drawing.Point(6, 201)
        Me.lblProcDate.Name = "lblProcDate"
        Me.lblProcDate.Size = New System.Drawing.Size(71, 13)
        Me.lblProcDate.TabIndex = 3
        Me.lblProcDate.Text = "Process Date:"
        '
        'cmbxLineageProcessDate
        '
        Me.cmbxLineageProcessDate.FormattingEnabled = True
        Me.cmbxLineageProcessDate.Items.AddRange(New Object() {"Unknown", "Not complete"})
        Me.cmbxLineageProcessDate.Location = New System.Drawing.Point(130, 198)
        Me.cmbxLineageProcessDate.Name = "cmbxLineageProcessDate"
        Me.cmbxLineageProcessDate.Size = New System.Drawing.Size(150, 21)
        Me.cmbxLineageProcessDate.TabIndex = 4
        '
        'lblProcTime
        '
        Me.lblProcTime.AutoSize = True
        Me.lblProcTime.Location = New System.Drawing.Point(6, 228)
        Me.lblProcTime.Name = "lblProcTime"
        Me.lblProcTime.Size = New System.Drawing.Size(71, 13)
        Me.lblProcTime.TabIndex = 5
        Me.lblProcTime.Text = "Process Time:"
        '
        'cmbxLineageProcessTime
        '
        Me.cmbxLineageProcessTime.FormattingEnabled = True
        Me.cmbxLineageProcessTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxLineageProcessTime.Location = New System.Drawing.Point(130, 225)
        Me.cmbxLineageProcessTime.Name = "cmbxLineageProcessTime"
        Me.cmbxLineageProcessTime.Size = New System.Drawing.Size(150, 21)
        Me.cmbxLineageProcessTime.TabIndex = 6
        '
        'lblProcContact
        '
        Me.lblProcContact.AutoSize = True
        Me.lblProcContact.Location = New System.Drawing.Point(6, 255)
        Me.lblProcContact.Name = "lblProcContact"
        Me.lblProcContact.Size = New System.Drawing.Size(88, 13)
        Me.lblProcContact.TabIndex = 7
        Me.lblProcContact.Text = "Process Contact:"
        '
        'txtbxProcContact
        '
        Me.txtbxProcContact.Location = New System.Drawing.Point(130, 252)
        Me.txtbxProcContact.Name = "txtbxProcContact"
        Me.txtbxProcContact.ReadOnly = True
        Me.txtbxProcContact.Size = New System.Drawing.Size(370, 20)
        Me.txtbxProcContact.TabIndex = 8
        '
        'btnProcContactDetails
        '
        Me.btnProcContactDetails.Location = New System.Drawing.Point(506, 250)
        Me.btnProcContactDetails.Name = "btnProcContactDetails"
        Me.btnProcContactDetails.Size = New System.Drawing.Size(75, 23)
        Me.btnProcContactDetails.TabIndex = 9
        Me.btnProcContactDetails.Text = "Details..."
        Me.btnProcContactDetails.UseVisualStyleBackColor = True
        '
        'grpbxUsedCitationAbbrev
        '
        Me.grpbxUsedCitationAbbrev.Controls.Add(Me.txtbxCurrUsedCitationAbbreviation)
        Me.grpbxUsedCitationAbbrev.Controls.Add(Me.lblCurrUsedCitationAbbreviation)
        Me.grpbxUsedCitationAbbrev.Controls.Add(Me.itmslctrCurrUsedCitationAbbrev)
        Me.grpbxUsedCitationAbbrev.Location = New System.Drawing.Point(6, 280)
        Me.grpbxUsedCitationAbbrev.Name = "grpbxUsedCitationAbbrev"
        Me.grpbxUsedCitationAbbrev.Size = New System.Drawing.Size(287, 84)
        Me.grpbxUsedCitationAbbrev.TabIndex = 10
        Me.grpbxUsedCitationAbbrev.TabStop = False
        Me.grpbxUsedCitationAbbrev.Text = "Source Used Citation Abbreviations"
        '
        'itmslctrCurrUsedCitationAbbrev
        '
        Me.itmslctrCurrUsedCitationAbbrev.Location = New System.Drawing.Point(6, 16)
        Me.itmslctrCurrUsedCitationAbbrev.Maximum = 0
        Me.itmslctrCurrUsedCitationAbbrev.Name = "itmslctrCurrUsedCitationAbbrev"
        Me.itmslctrCurrUsedCitationAbbrev.Size = New System.Drawing.Size(275, 30)
        Me.itmslctrCurrUsedCitationAbbrev.TabIndex = 0
        '
        'lblCurrUsedCitationAbbreviation
        '
        Me.lblCurrUsedCitationAbbreviation.AutoSize = True
        Me.lblCurrUsedCitationAbbreviation.Location = New System.Drawing.Point(6, 55)
        Me.lblCurrUsedCitationAbbreviation.Name = "lblCurrUsedCitationAbbreviation"
        Me.lblCurrUsedCitationAbbreviation.Size = New System.Drawing.Size(71, 13)
        Me.lblCurrUsedCitationAbbreviation.TabIndex = 1
        Me.lblCurrUsedCitationAbbreviation.Text = "Abbreviation:"
        '
        'txtbxCurrUsedCitationAbbreviation
        '
        Me.txtbxCurrUsedCitationAbbreviation.Location = New System.Drawing.Point(90, 52)
        Me.txtbxCurrUsedCitationAbbreviation.Name = "txtbxCurrUsedCitationAbbreviation"
        Me.txtbxCurrUsedCitationAbbreviation.Size = New System.Drawing.Size(191, 20)
        Me.txtbxCurrUsedCitationAbbreviation.TabIndex = 2
        '
        'grpbxProducedCitationAbbrev
        '
        Me.grpbxProducedCitationAbbrev.Controls.Add(Me.txtbxCurrProducedCitationAbbreviation)
        Me.grpbxProducedCitationAbbrev.Controls.Add(Me.lblCurrProducedCitationAbbreviation)
        Me.grpbxProducedCitationAbbrev.Controls.Add(Me.itmslctrCurrProducedCitationAbbrev)
        Me.grpbxProducedCitationAbbrev.Location = New System.Drawing.Point(299, 280)
        Me.grpbxProducedCitationAbbrev.Name = "grpbxProducedCitationAbbrev"
        Me.grpbxProducedCitationAbbrev.Size = New System.Drawing.Size(287, 84)
        Me.grpbxProducedCitationAbbrev.TabIndex = 11
        Me.grpbxProducedCitationAbbrev.TabStop = False
        Me.grpbxProducedCitationAbbrev.Text = "Source Produced Citation Abbreviations"
        '
        'itmslctrCurrProducedCitationAbbrev
        '
        Me.itmslctrCurrProducedCitationAbbrev.Location = New System.Drawing.Point(6, 16)
        Me.itmslctrCurrProducedCitationAbbrev.Maximum = 0
        Me.itmslctrCurrProducedCitationAbbrev.Name = "itmslctrCurrProducedCitationAbbrev"
        Me.itmslctrCurrProducedCitationAbbrev.Size = New System.Drawing.Size(275, 30)
        Me.itmslctrCurrProducedCitationAbbrev.TabIndex = 0
        '
        'lblCurrProducedCitationAbbreviation
        '
        Me.lblCurrProducedCitationAbbreviation.AutoSize = True
        Me.lblCurrProducedCitationAbbreviation.Location = New System.Drawing.Point(6, 55)
        Me.lblCurrProducedCitationAbbreviation.Name = "lblCurrProducedCitationAbbreviation"
        Me.lblCurrProducedCitationAbbreviation.Size = New System.Drawing.Size(71, 13)
        Me.lblCurrProducedCitationAbbreviation.TabIndex = 1
        Me.lblCurrProducedCitationAbbreviation.Text = "Abbreviation:"
        '
        'txtbxCurrProducedCitationAbbreviation
        '
        Me.txtbxCurrProducedCitationAbbreviation.Location = New System.Drawing.Point(90, 52)
        Me.txtbxCurrProducedCitationAbbreviation.Name = "txtbxCurrProducedCitationAbbreviation"
        Me.txtbxCurrProducedCitationAbbreviation.Size = New System.Drawing.Size(191, 20)
        Me.txtbxCurrProducedCitationAbbreviation.TabIndex = 2
        '
        'lblCloudCover
        '
        Me.lblCloudCover.AutoSize = True
        Me.lblCloudCover.Location = New System.Drawing.Point(6, 8)
        Me.lblCloudCover.Name = "lblCloudCover"
        Me.lblCloudCover.Size = New System.Drawing.Size(121, 13)
        Me.lblCloudCover.TabIndex = 0
        Me.lblCloudCover.Text = "Cloud Cover (percent):"
        '
        'txtbxCloudCover
        '
        Me.txtbxCloudCover.Location = New System.Drawing.Point(130, 5)
        Me.txtbxCloudCover.Name = "txtbxCloudCover"
        Me.txtbxCloudCover.Size = New System.Drawing.Size(150, 20)
        Me.txtbxCloudCover.TabIndex = 1
        Me.grpbxProducedCitationAbbrev.ResumeLayout(False)
        Me.grpbxProducedCitationAbbrev.PerformLayout()
        Me.grpbxUsedCitationAbbrev.ResumeLayout(False)
        Me.grpbxUsedCitationAbbrev.PerformLayout()
        Me.grpbxProcessDescription.ResumeLayout(False)
        Me.grpbxProcessDescription.PerformLayout()
        Me.tbpgProcessStep.ResumeLayout(False)
        Me.tbpgProcessStep.PerformLayout()
        Me.pnlSourceMultDateTime.ResumeLayout(False)
        Me.pnlSourceMultDateTime.PerformLayout()
        Me.pnlSourceRangeDateTime.ResumeLayout(False)
        Me.pnlSourceRangeDateTime.PerformLayout()
        Me.pnlSourceSingDateTime.ResumeLayout(False)
        Me.pnlSourceSingDateTime.PerformLayout()
        Me.tbpgSourceTimePeriod.ResumeLayout(False)
        Me.tbpgSourceTimePeriod.PerformLayout()
        Me.grpbxSourceContribution.ResumeLayout(False)
        Me.grpbxSourceContribution.PerformLayout()
        Me.tbpgSourceInfoGeneral.ResumeLayout(False)
        Me.tbpgSourceInfoGeneral.PerformLayout()
        Me.tbctrlSourceInfo.ResumeLayout(False)
        Me.tbpgSourceInfo.ResumeLayout(False)
        Me.tbpgSourceInfo.PerformLayout()
        Me.tbctrlLineage.ResumeLayout(False)
        Me.grpbxVerticalExplanation.ResumeLayout(False)
        Me.grpbxVerticalExplanation.PerformLayout()
        Me.grpbxVerticalAccuracyAssessment.ResumeLayout(False)
        Me.grpbxVerticalAccuracyAssessment.PerformLayout()
        Me.grpbxVerticalAccuracyReport.ResumeLayout(False)
        Me.grpbxVerticalAccuracyReport.PerformLayout()
        Me.tbpgVertical.ResumeLayout(False)
        Me.tbpgVertical.PerformLayout()
        Me.grpbxHorizontalExplanation.ResumeLayout(False)
        Me.grpbxHorizontalExplanation.PerformLayout()
        Me.grpbxHorizontalAccuracyAssessment.ResumeLayout(False)
        Me.grpbxHorizontalAccuracyAssessment.PerformLayout()
        Me.grpbxHorizontalAccuracyReport.ResumeLayout(False)
        Me.grpbxHorizontalAccuracyReport.PerformLayout()
        Me.tbpgHorizontal.ResumeLayout(False)
        Me.tbpgHorizontal.PerformLayout()
        Me.tbctrlPositionalAccuracy.ResumeLayout(False)
        Me.grpbxCompleteness.ResumeLayout(False)
        Me.grpbxCompleteness.PerformLayout()
        Me.grpbxLogicalConsist.ResumeLayout(False)
        Me.grpbxLogicalConsist.PerformLayout()
        Me.grpbxAssessExplanation.ResumeLayout(False)
        Me.grpbxAssessExplanation.PerformLayout()
        Me.grpbxAccuracyAssesment.ResumeLayout(False)
        Me.grpbxAccuracyAssesment.PerformLayout()
        Me.grpbxAccuracyReport.ResumeLayout(False)
        Me.grpbxAccuracyReport.PerformLayout()

    End Sub

End Class
