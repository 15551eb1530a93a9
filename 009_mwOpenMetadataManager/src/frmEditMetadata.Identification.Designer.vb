Partial Class frmEditMetadata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The contents of the Identification panels, from Time Period to Cross Reference (the
    ''' Description and Citation panels are laid out in InitializeComponent).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeIdentificationPanels()
        Me.rdobtnSingleDateTime = New System.Windows.Forms.RadioButton
        Me.rdobtnRangeDateTime = New System.Windows.Forms.RadioButton
        Me.rdobtnMultipleDateTime = New System.Windows.Forms.RadioButton
        Me.pnlSingDateTime = New System.Windows.Forms.Panel
        Me.lblSingDate = New System.Windows.Forms.Label
        Me.cmbxSingDate = New System.Windows.Forms.ComboBox
        Me.lblSingTime = New System.Windows.Forms.Label
        Me.cmbxSingTime = New System.Windows.Forms.ComboBox
        Me.pnlRangeDateTime = New System.Windows.Forms.Panel
        Me.lblStartDate = New System.Windows.Forms.Label
        Me.cmbxStartDate = New System.Windows.Forms.ComboBox
        Me.lblStartTime = New System.Windows.Forms.Label
        Me.cmbxStartTime = New System.Windows.Forms.ComboBox
        Me.lblStopDate = New System.Windows.Forms.Label
        Me.cmbxStopDate = New System.Windows.Forms.ComboBox
        Me.lblStopTime = New System.Windows.Forms.Label
        Me.cmbxStopTime = New System.Windows.Forms.ComboBox
        Me.pnlMultDateTime = New System.Windows.Forms.Panel
        Me.lblCurrentDateTime = New System.Windows.Forms.Label
        Me.ctrlslctrCurrDateTime = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblMultDate = New System.Windows.Forms.Label
        Me.cmbxMultDate = New System.Windows.Forms.ComboBox
        Me.lblMultTime = New System.Windows.Forms.Label
        Me.cmbxMultTime = New System.Windows.Forms.ComboBox
        Me.lblCurrentnessReference = New System.Windows.Forms.Label
        Me.cmbxCurrentnessReference = New System.Windows.Forms.ComboBox
        Me.lblProgress = New System.Windows.Forms.Label
        Me.cmbxProgress = New System.Windows.Forms.ComboBox
        Me.lblUpdateFreq = New System.Windows.Forms.Label
        Me.cmbxUpdateFreq = New System.Windows.Forms.ComboBox
        Me.grpbxBounding = New System.Windows.Forms.GroupBox
        Me.lblNorthBound = New System.Windows.Forms.Label
        Me.txtbxNorthBound = New System.Windows.Forms.TextBox
        Me.lblSouthBound = New System.Windows.Forms.Label
        Me.txtbxSouthBound = New System.Windows.Forms.TextBox
        Me.lblWestBound = New System.Windows.Forms.Label
        Me.txtbxWestBound = New System.Windows.Forms.TextBox
        Me.lblEastBound = New System.Windows.Forms.Label
        Me.txtbxEastBound = New System.Windows.Forms.TextBox
        Me.grpbxGPolygons = New System.Windows.Forms.GroupBox
        Me.lblCurrGPolygon = New System.Windows.Forms.Label
        Me.itmslctrCurrGPoly = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.grpbxOuterGring = New System.Windows.Forms.GroupBox
        Me.lblCurrGPoint = New System.Windows.Forms.Label
        Me.itmslctrCurrGPoint = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblGRingLat = New System.Windows.Forms.Label
        Me.txtbxGRingLatitude = New System.Windows.Forms.TextBox
        Me.lblGRingLongitude = New System.Windows.Forms.Label
        Me.txtbxGRingLongitude = New System.Windows.Forms.TextBox
        Me.grpbxExclusionGRings = New System.Windows.Forms.GroupBox
        Me.lblCurrExPoly = New System.Windows.Forms.Label
        Me.itmslctrCurrExclusionPoly = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.grpbxExclusionGRingPoints = New System.Windows.Forms.GroupBox
        Me.lblCurrExGringPoint = New System.Windows.Forms.Label
        Me.itmslctrCurrExGRingPoint = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblExGpointLat = New System.Windows.Forms.Label
        Me.txtbxExGringPointLat = New System.Windows.Forms.TextBox
        Me.lblExGringPointLong = New System.Windows.Forms.Label
        Me.txtbxExGringPointLong = New System.Windows.Forms.TextBox
        Me.tbctrlKeywords = New System.Windows.Forms.TabControl
        Me.tbpgTheme = New System.Windows.Forms.TabPage
        Me.grpbxTheme = New System.Windows.Forms.GroupBox
        Me.lblCurrTheme = New System.Windows.Forms.Label
        Me.itmslctrCurrTheme = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblThesarusTheme = New System.Windows.Forms.Label
        Me.txtbxThesarusTheme = New System.Windows.Forms.TextBox
        Me.grpbxKeywordsTheme = New System.Windows.Forms.GroupBox
        Me.itmslctrCurrKeywordTheme = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.txtbxCurrKeywordTheme = New System.Windows.Forms.TextBox
        Me.tbpgPlace = New System.Windows.Forms.TabPage
        Me.grpbxPlace = New System.Windows.Forms.GroupBox
        Me.lblCurrPlace = New System.Windows.Forms.Label
        Me.itmslctrCurrPlace = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblThesarusPlace = New System.Windows.Forms.Label
        Me.txtbxThesarusPlace = New System.Windows.Forms.TextBox
        Me.grpbxKeywordsPlace = New System.Windows.Forms.GroupBox
        Me.itmslctrCurrKeywordPlace = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.txtbxCurrKeywordPlace = New System.Windows.Forms.TextBox
        Me.tbpgStratum = New System.Windows.Forms.TabPage
        Me.grpbxStratum = New System.Windows.Forms.GroupBox
        Me.lblCurrStratum = New System.Windows.Forms.Label
        Me.itmslctrCurrStratum = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblThesarusStratum = New System.Windows.Forms.Label
        Me.txtbxThesarusStratum = New System.Windows.Forms.TextBox
        Me.grpbxKeywordsStratum = New System.Windows.Forms.GroupBox
        Me.itmslctrCurrKeywordStratum = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.txtbxCurrKeywordStratum = New System.Windows.Forms.TextBox
        Me.tbpgTemporal = New System.Windows.Forms.TabPage
        Me.grpbxTemporal = New System.Windows.Forms.GroupBox
        Me.lblCurrTemporal = New System.Windows.Forms.Label
        Me.itmslctrCurrTemporal = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblThesarusTemporal = New System.Windows.Forms.Label
        Me.txtbxThesarusTemporal = New System.Windows.Forms.TextBox
        Me.grpbxKeywordsTemporal = New System.Windows.Forms.GroupBox
        Me.itmslctrCurrKeywordTemporal = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.txtbxCurrKeywordTemporal = New System.Windows.Forms.TextBox
        Me.grpbxAccessConstraints = New System.Windows.Forms.GroupBox
        Me.txtbxAccessConstraints = New System.Windows.Forms.TextBox
        Me.grpbxUseConstraints = New System.Windows.Forms.GroupBox
        Me.txtbxUseConstraints = New System.Windows.Forms.TextBox
        Me.lblPointOfContact = New System.Windows.Forms.Label
        Me.txtbxPointOfContact = New System.Windows.Forms.TextBox
        Me.btnPointOfContactDetails = New System.Windows.Forms.Button
        Me.lblCurrGraphic = New System.Windows.Forms.Label
        Me.itmslctrCurrGraphic = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblGraphicFilename = New System.Windows.Forms.Label
        Me.txtbxGraphicFilename = New System.Windows.Forms.TextBox
        Me.lblGraphicFileType = New System.Windows.Forms.Label
        Me.cmbxGraphicFileType = New System.Windows.Forms.ComboBox
        Me.lblGraphicDescription = New System.Windows.Forms.Label
        Me.txtbxGraphicDescription = New System.Windows.Forms.TextBox
        Me.grpbxDataCredit = New System.Windows.Forms.GroupBox
        Me.txtbxDataCredit = New System.Windows.Forms.TextBox
        Me.lblSecClassificationSystem = New System.Windows.Forms.Label
        Me.txtbxSecurityClassificationSystem = New System.Windows.Forms.TextBox
        Me.lblSecClassification = New System.Windows.Forms.Label
        Me.cmbxSecurityClassification = New System.Windows.Forms.ComboBox
        Me.lblSecHandlingDesc = New System.Windows.Forms.Label
        Me.txtbxSecHandlingDescription = New System.Windows.Forms.TextBox
        Me.grpbxDataSetEnvironment = New System.Windows.Forms.GroupBox
        Me.txtbxDataSetEnvironment = New System.Windows.Forms.TextBox
        Me.grpbxCrossRefCitations = New System.Windows.Forms.GroupBox
        Me.lblCurrCrossRef = New System.Windows.Forms.Label
        Me.itmslctrCurrCrossRef = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblCrossRefTitle = New System.Windows.Forms.Label
        Me.txtbxCrossRefTitle = New System.Windows.Forms.TextBox
        Me.btnCrossRefDetails = New System.Windows.Forms.Button
        Me.pnlSingDateTime.SuspendLayout()
        Me.pnlRangeDateTime.SuspendLayout()
        Me.pnlMultDateTime.SuspendLayout()
        Me.grpbxBounding.SuspendLayout()
        Me.grpbxGPolygons.SuspendLayout()
        Me.grpbxOuterGring.SuspendLayout()
        Me.grpbxExclusionGRings.SuspendLayout()
        Me.grpbxExclusionGRingPoints.SuspendLayout()
        Me.tbctrlKeywords.SuspendLayout()
        Me.tbpgTheme.SuspendLayout()
        Me.grpbxTheme.SuspendLayout()
        Me.grpbxKeywordsTheme.SuspendLayout()
        Me.tbpgPlace.SuspendLayout()
        Me.grpbxPlace.SuspendLayout()
        Me.grpbxKeywordsPlace.SuspendLayout()
        Me.tbpgStratum.SuspendLayout()
        Me.grpbxStratum.SuspendLayout()
        Me.grpbxKeywordsStratum.SuspendLayout()
        Me.tbpgTemporal.SuspendLayout()
        Me.grpbxTemporal.SuspendLayout()
        Me.grpbxKeywordsTemporal.SuspendLayout()
        Me.grpbxAccessConstraints.SuspendLayout()
        Me.grpbxUseConstraints.SuspendLayout()
        Me.grpbxDataCredit.SuspendLayout()
        Me.grpbxDataSetEnvironment.SuspendLayout()
        Me.grpbxCrossRefCitations.SuspendLayout()
        '
        'pnlTimePeriod
        '
        Me.pnlTimePeriod.Controls.Add(Me.rdobtnSingleDateTime)
        Me.pnlTimePeriod.Controls.Add(Me.rdobtnRangeDateTime)
        Me.pnlTimePeriod.Controls.Add(Me.rdobtnMultipleDateTime)
        Me.pnlTimePeriod.Controls.Add(Me.pnlSingDateTime)
        Me.pnlTimePeriod.Controls.Add(Me.pnlRangeDateTime)
        Me.pnlTimePeriod.Controls.Add(Me.pnlMultDateTime)
        Me.pnlTimePeriod.Controls.Add(Me.lblCurrentnessReference)
        Me.pnlTimePeriod.Controls.Add(Me.cmbxCurrentnessReference)
        '
        'rdobtnSingleDateTime
        '
        Me.rdobtnSingleDateTime.AutoSize = True
        Me.rdobtnSingleDateTime.Location = New System.Drawing.Point(9, 9)
        Me.rdobtnSingleDateTime.Name = "rdobtnSingleDateTime"
        Me.rdobtnSingleDateTime.Size = New System.Drawing.Size(110, 17)
        Me.rdobtnSingleDateTime.TabIndex = 0
        Me.rdobtnSingleDateTime.TabStop = True
        Me.rdobtnSingleDateTime.Text = "Single Date/Time"
        Me.rdobtnSingleDateTime.UseVisualStyleBackColor = True
        '
        'rdobtnRangeDateTime
        '
        Me.rdobtnRangeDateTime.AutoSize = True
        Me.rdobtnRangeDateTime.Location = New System.Drawing.Point(160, 9)
        Me.rdobtnRangeDateTime.Name = "rdobtnRangeDateTime"
        Me.rdobtnRangeDateTime.Size = New System.Drawing.Size(130, 17)
        Me.rdobtnRangeDateTime.TabIndex = 1
        Me.rdobtnRangeDateTime.TabStop = True
        Me.rdobtnRangeDateTime.Text = "Range of Dates/Times"
        Me.rdobtnRangeDateTime.UseVisualStyleBackColor = True
        '
        'rdobtnMultipleDateTime
        '
        Me.rdobtnMultipleDateTime.AutoSize = True
        Me.rdobtnMultipleDateTime.Location = New System.Drawing.Point(330, 9)
        Me.rdobtnMultipleDateTime.Name = "rdobtnMultipleDateTime"
        Me.rdobtnMultipleDateTime.Size = New System.Drawing.Size(130, 17)
        Me.rdobtnMultipleDateTime.TabIndex = 2
        Me.rdobtnMultipleDateTime.TabStop = True
        Me.rdobtnMultipleDateTime.Text = "Multiple Dates/Times"
        Me.rdobtnMultipleDateTime.UseVisualStyleBackColor = True
        '
        'pnlSingDateTime
        '
        Me.pnlSingDateTime.Controls.Add(Me.lblSingDate)
        Me.pnlSingDateTime.Controls.Add(Me.cmbxSingDate)
        Me.pnlSingDateTime.Controls.Add(Me.lblSingTime)
        Me.pnlSingDateTime.Controls.Add(Me.cmbxSingTime)
        Me.pnlSingDateTime.Location = New System.Drawing.Point(3, 35)
        Me.pnlSingDateTime.Name = "pnlSingDateTime"
        Me.pnlSingDateTime.Size = New System.Drawing.Size(600, 60)
        Me.pnlSingDateTime.TabIndex = 3
        '
        'lblSingDate
        '
        Me.lblSingDate.Location = New System.Drawing.Point(6, 9)
        Me.lblSingDate.Name = "lblSingDate"
        Me.lblSingDate.Size = New System.Drawing.Size(100, 13)
        Me.lblSingDate.TabIndex = 0
        Me.lblSingDate.Text = "Calendar Date:"
        '
        'cmbxSingDate
        '
        Me.cmbxSingDate.FormattingEnabled = True
        Me.cmbxSingDate.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxSingDate.Location = New System.Drawing.Point(110, 6)
        Me.cmbxSingDate.Name = "cmbxSingDate"
        Me.cmbxSingDate.Size = New System.Drawing.Size(200, 21)
        Me.cmbxSingDate.TabIndex = 1
        '
        'lblSingTime
        '
        Me.lblSingTime.Location = New System.Drawing.Point(6, 36)
        Me.lblSingTime.Name = "lblSingTime"
        Me.lblSingTime.Size = New System.Drawing.Size(100, 13)
        Me.lblSingTime.TabIndex = 2
        Me.lblSingTime.Text = "Time of Day:"
        '
        'cmbxSingTime
        '
        Me.cmbxSingTime.FormattingEnabled = True
        Me.cmbxSingTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxSingTime.Location = New System.Drawing.Point(110, 33)
        Me.cmbxSingTime.Name = "cmbxSingTime"
        Me.cmbxSingTime.Size = New System.Drawing.Size(200, 21)
        Me.cmbxSingTime.TabIndex = 3
        '
        'pnlRangeDateTime
        '
        Me.pnlRangeDateTime.Controls.Add(Me.lblStartDate)
        Me.pnlRangeDateTime.Controls.Add(Me.cmbxStartDate)
        Me.pnlRangeDateTime.Controls.Add(Me.lblStartTime)
        Me.pnlRangeDateTime.Controls.Add(Me.cmbxStartTime)
        Me.pnlRangeDateTime.Controls.Add(Me.lblStopDate)
        Me.pnlRangeDateTime.Controls.Add(Me.cmbxStopDate)
        Me.pnlRangeDateTime.Controls.Add(Me.lblStopTime)
        Me.pnlRangeDateTime.Controls.Add(Me.cmbxStopTime)
        Me.pnlRangeDateTime.Location = New System.Drawing.Point(3, 35)
        Me.pnlRangeDateTime.Name = "pnlRangeDateTime"
        Me.pnlRangeDateTime.Size = New System.Drawing.Size(600, 60)
        Me.pnlRangeDateTime.TabIndex = 4
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(6, 9)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(100, 13)
        Me.lblStartDate.TabIndex = 0
        Me.lblStartDate.Text = "Beginning Date:"
        '
        'cmbxStartDate
        '
        Me.cmbxStartDate.FormattingEnabled = True
        Me.cmbxStartDate.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxStartDate.Location = New System.Drawing.Point(110, 6)
        Me.cmbxStartDate.Name = "cmbxStartDate"
        Me.cmbxStartDate.Size = New System.Drawing.Size(170, 21)
        Me.cmbxStartDate.TabIndex = 1
        '
        'lblStartTime
        '
        Me.lblStartTime.Location = New System.Drawing.Point(300, 9)
        Me.lblStartTime.Name = "lblStartTime"
        Me.lblStartTime.Size = New System.Drawing.Size(95, 13)
        Me.lblStartTime.TabIndex = 2
        Me.lblStartTime.Text = "Beginning Time:"
        '
        'cmbxStartTime
        '
        Me.cmbxStartTime.FormattingEnabled = True
        Me.cmbxStartTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxStartTime.Location = New System.Drawing.Point(400, 6)
        Me.cmbxStartTime.Name = "cmbxStartTime"
        Me.cmbxStartTime.Size = New System.Drawing.Size(170, 21)
        Me.cmbxStartTime.TabIndex = 3
        '
        'lblStopDate
        '
        Me.lblStopDate.Location = New System.Drawing.Point(6, 36)
        Me.lblStopDate.Name = "lblStopDate"
        Me.lblStopDate.Size = New System.Drawing.Size(100, 13)
        Me.lblStopDate.TabIndex = 4
        Me.lblStopDate.Text = "Ending Date:"
        '
        'cmbxStopDate
        '
        Me.cmbxStopDate.FormattingEnabled = True
        Me.cmbxStopDate.Items.AddRange(New Object() {"Present", "Unknown"})
        Me.cmbxStopDate.Location = New System.Drawing.Point(110, 33)
        Me.cmbxStopDate.Name = "cmbxStopDate"
        Me.cmbxStopDate.Size = New System.Drawing.Size(170, 21)
        Me.cmbxStopDate.TabIndex = 5
        '
        'lblStopTime
        '
        Me.lblStopTime.Location = New System.Drawing.Point(300, 36)
        Me.lblStopTime.Name = "lblStopTime"
        Me.lblStopTime.Size = New System.Drawing.Size(95, 13)
        Me.lblStopTime.TabIndex = 6
        Me.lblStopTime.Text = "Ending Time:"
        '
        'cmbxStopTime
        '
        Me.cmbxStopTime.FormattingEnabled = True
        Me.cmbxStopTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxStopTime.Location = New System.Drawing.Point(400, 33)
        Me.cmbxStopTime.Name = "cmbxStopTime"
        Me.cmbxStopTime.Size = New System.Drawing.Size(170, 21)
        Me.cmbxStopTime.TabIndex = 7
        '
        'pnlMultDateTime
        '
        Me.pnlMultDateTime.Controls.Add(Me.lblCurrentDateTime)
        Me.pnlMultDateTime.Controls.Add(Me.ctrlslctrCurrDateTime)
        Me.pnlMultDateTime.Controls.Add(Me.lblMultDate)
        Me.pnlMultDateTime.Controls.Add(Me.cmbxMultDate)
        Me.pnlMultDateTime.Controls.Add(Me.lblMultTime)
        Me.pnlMultDateTime.Controls.Add(Me.cmbxMultTime)
        Me.pnlMultDateTime.Location = New System.Drawing.Point(3, 35)
        Me.pnlMultDateTime.Name = "pnlMultDateTime"
        Me.pnlMultDateTime.Size = New System.Drawing.Size(600, 95)
        Me.pnlMultDateTime.TabIndex = 5
        '
        'lblCurrentDateTime
        '
        Me.lblCurrentDateTime.Location = New System.Drawing.Point(6, 12)
        Me.lblCurrentDateTime.Name = "lblCurrentDateTime"
        Me.lblCurrentDateTime.Size = New System.Drawing.Size(100, 13)
        Me.lblCurrentDateTime.TabIndex = 0
        Me.lblCurrentDateTime.Text = "Current Date/Time:"
        '
        'ctrlslctrCurrDateTime
        '
        Me.ctrlslctrCurrDateTime.Location = New System.Drawing.Point(110, 3)
        Me.ctrlslctrCurrDateTime.Name = "ctrlslctrCurrDateTime"
        Me.ctrlslctrCurrDateTime.Size = New System.Drawing.Size(300, 30)
        Me.ctrlslctrCurrDateTime.TabIndex = 1
        '
        'lblMultDate
        '
        Me.lblMultDate.Location = New System.Drawing.Point(6, 44)
        Me.lblMultDate.Name = "lblMultDate"
        Me.lblMultDate.Size = New System.Drawing.Size(100, 13)
        Me.lblMultDate.TabIndex = 2
        Me.lblMultDate.Text = "Calendar Date:"
        '
        'cmbxMultDate
        '
        Me.cmbxMultDate.FormattingEnabled = True
        Me.cmbxMultDate.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxMultDate.Location = New System.Drawing.Point(110, 41)
        Me.cmbxMultDate.Name = "cmbxMultDate"
        Me.cmbxMultDate.Size = New System.Drawing.Size(200, 21)
        Me.cmbxMultDate.TabIndex = 3
        '
        'lblMultTime
        '
        Me.lblMultTime.Location = New System.Drawing.Point(6, 71)
        Me.lblMultTime.Name = "lblMultTime"
        Me.lblMultTime.Size = New System.Drawing.Size(100, 13)
        Me.lblMultTime.TabIndex = 4
        Me.lblMultTime.Text = "Time of Day:"
        '
        'cmbxMultTime
        '
        Me.cmbxMultTime.FormattingEnabled = True
        Me.cmbxMultTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxMultTime.Location = New System.Drawing.Point(110, 68)
        Me.cmbxMultTime.Name = "cmbxMultTime"
        Me.cmbxMultTime.Size = New System.Drawing.Size(200, 21)
        Me.cmbxMultTime.TabIndex = 5
        '
        'lblCurrentnessReference
        '
        Me.lblCurrentnessReference.Location = New System.Drawing.Point(9, 143)
        Me.lblCurrentnessReference.Name = "lblCurrentnessReference"
        Me.lblCurrentnessReference.Size = New System.Drawing.Size(125, 13)
        Me.lblCurrentnessReference.TabIndex = 6
        Me.lblCurrentnessReference.Text = "Currentness Reference:"
        '
        'cmbxCurrentnessReference
        '
        Me.cmbxCurrentnessReference.FormattingEnabled = True
        Me.cmbxCurrentnessReference.Items.AddRange(New Object() {"ground condition", "publication date"})
        Me.cmbxCurrentnessReference.Location = New System.Drawing.Point(140, 140)
        Me.cmbxCurrentnessReference.Name = "cmbxCurrentnessReference"
        Me.cmbxCurrentnessReference.Size = New System.Drawing.Size(300, 21)
        Me.cmbxCurrentnessReference.TabIndex = 7
        '
        'pnlStatus
        '
        Me.pnlStatus.Controls.Add(Me.lblProgress)
        Me.pnlStatus.Controls.Add(Me.cmbxProgress)
        Me.pnlStatus.Controls.Add(Me.lblUpdateFreq)
        Me.pnlStatus.Controls.Add(Me.cmbxUpdateFreq)
        '
        'lblProgress
        '
        Me.lblProgress.Location = New System.Drawing.Point(9, 9)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(110, 13)
        Me.lblProgress.TabIndex = 0
        Me.lblProgress.Text = "Progress:"
        '
        'cmbxProgress
        '
        Me.cmbxProgress.FormattingEnabled = True
        Me.cmbxProgress.Items.AddRange(New Object() {"Complete", "In work", "Planned"})
        Me.cmbxProgress.Location = New System.Drawing.Point(125, 6)
        Me.cmbxProgress.Name = "cmbxProgress"
        Me.cmbxProgress.Size = New System.Drawing.Size(200, 21)
        Me.cmbxProgress.TabIndex = 1
        '
        'lblUpdateFreq
        '
        Me.lblUpdateFreq.Location = New System.Drawing.Point(9, 36)
        Me.lblUpdateFreq.Name = "lblUpdateFreq"
        Me.lblUpdateFreq.Size = New System.Drawing.Size(110, 13)
        Me.lblUpdateFreq.TabIndex = 2
        Me.lblUpdateFreq.Text = "Update Frequency:"
        '
        'cmbxUpdateFreq
        '
        Me.cmbxUpdateFreq.FormattingEnabled = True
        Me.cmbxUpdateFreq.Items.AddRange(New Object() {"Continually", "Daily", "Weekly", "Monthly", "Annually", "Unknown", "As needed", "Irregular", "None planned"})
        Me.cmbxUpdateFreq.Location = New System.Drawing.Point(125, 33)
        Me.cmbxUpdateFreq.Name = "cmbxUpdateFreq"
        Me.cmbxUpdateFreq.Size = New System.Drawing.Size(200, 21)
        Me.cmbxUpdateFreq.TabIndex = 3
        '
        'pnlSpatialDomain
        '
        Me.pnlSpatialDomain.Controls.Add(Me.grpbxBounding)
        Me.pnlSpatialDomain.Controls.Add(Me.grpbxGPolygons)
        '
        'grpbxBounding
        '
        Me.grpbxBounding.Controls.Add(Me.lblNorthBound)
        Me.grpbxBounding.Controls.Add(Me.txtbxNorthBound)
        Me.grpbxBounding.Controls.Add(Me.lblSouthBound)
        Me.grpbxBounding.Controls.Add(Me.txtbxSouthBound)
        Me.grpbxBounding.Controls.Add(Me.lblWestBound)
        Me.grpbxBounding.Controls.Add(Me.txtbxWestBound)
        Me.grpbxBounding.Controls.Add(Me.lblEastBound)
        Me.grpbxBounding.Controls.Add(Me.txtbxEastBound)
        Me.grpbxBounding.Location = New System.Drawing.Point(3, 3)
        Me.grpbxBounding.Name = "grpbxBounding"
        Me.grpbxBounding.Size = New System.Drawing.Size(600, 78)
        Me.grpbxBounding.TabIndex = 0
        Me.grpbxBounding.TabStop = False
        Me.grpbxBounding.Text = "Bounding Coordinates"
        '
        'lblNorthBound
        '
        Me.lblNorthBound.Location = New System.Drawing.Point(6, 22)
        Me.lblNorthBound.Name = "lblNorthBound"
        Me.lblNorthBound.Size = New System.Drawing.Size(45, 13)
        Me.lblNorthBound.TabIndex = 0
        Me.lblNorthBound.Text = "North:"
        '
        'txtbxNorthBound
        '
        Me.txtbxNorthBound.Location = New System.Drawing.Point(55, 19)
        Me.txtbxNorthBound.Name = "txtbxNorthBound"
        Me.txtbxNorthBound.Size = New System.Drawing.Size(200, 20)
        Me.txtbxNorthBound.TabIndex = 1
        '
        'lblSouthBound
        '
        Me.lblSouthBound.Location = New System.Drawing.Point(300, 22)
        Me.lblSouthBound.Name = "lblSouthBound"
        Me.lblSouthBound.Size = New System.Drawing.Size(45, 13)
        Me.lblSouthBound.TabIndex = 2
        Me.lblSouthBound.Text = "South:"
        '
        'txtbxSouthBound
        '
        Me.txtbxSouthBound.Location = New System.Drawing.Point(350, 19)
        Me.txtbxSouthBound.Name = "txtbxSouthBound"
        Me.txtbxSouthBound.Size = New System.Drawing.Size(200, 20)
        Me.txtbxSouthBound.TabIndex = 3
        '
        'lblWestBound
        '
        Me.lblWestBound.Location = New System.Drawing.Point(6, 48)
        Me.lblWestBound.Name = "lblWestBound"
        Me.lblWestBound.Size = New System.Drawing.Size(45, 13)
        Me.lblWestBound.TabIndex = 4
        Me.lblWestBound.Text = "West:"
        '
        'txtbxWestBound
        '
        Me.txtbxWestBound.Location = New System.Drawing.Point(55, 45)
        Me.txtbxWestBound.Name = "txtbxWestBound"
        Me.txtbxWestBound.Size = New System.Drawing.Size(200, 20)
        Me.txtbxWestBound.TabIndex = 5
        '
        'lblEastBound
        '
        Me.lblEastBound.Location = New System.Drawing.Point(300, 48)
        Me.lblEastBound.Name = "lblEastBound"
        Me.lblEastBound.Size = New System.Drawing.Size(45, 13)
        Me.lblEastBound.TabIndex = 6
        Me.lblEastBound.Text = "East:"
        '
        'txtbxEastBound
        '
        Me.txtbxEastBound.Location = New System.Drawing.Point(350, 45)
        Me.txtbxEastBound.Name = "txtbxEastBound"
        Me.txtbxEastBound.Size = New System.Drawing.Size(200, 20)
        Me.txtbxEastBound.TabIndex = 7
        '
        'grpbxGPolygons
        '
        Me.grpbxGPolygons.Controls.Add(Me.lblCurrGPolygon)
        Me.grpbxGPolygons.Controls.Add(Me.itmslctrCurrGPoly)
        Me.grpbxGPolygons.Controls.Add(Me.grpbxOuterGring)
        Me.grpbxGPolygons.Controls.Add(Me.grpbxExclusionGRings)
        Me.grpbxGPolygons.Location = New System.Drawing.Point(3, 87)
        Me.grpbxGPolygons.Name = "grpbxGPolygons"
        Me.grpbxGPolygons.Size = New System.Drawing.Size(600, 300)
        Me.grpbxGPolygons.TabIndex = 1
        Me.grpbxGPolygons.TabStop = False
        Me.grpbxGPolygons.Text = "Data Set G-Polygons"
        '
        'lblCurrGPolygon
        '
        Me.lblCurrGPolygon.Location = New System.Drawing.Point(6, 25)
        Me.lblCurrGPolygon.Name = "lblCurrGPolygon"
        Me.lblCurrGPolygon.Size = New System.Drawing.Size(100, 13)
        Me.lblCurrGPolygon.TabIndex = 0
        Me.lblCurrGPolygon.Text = "Current Polygon:"
        '
        'itmslctrCurrGPoly
        '
        Me.itmslctrCurrGPoly.Location = New System.Drawing.Point(110, 16)
        Me.itmslctrCurrGPoly.Name = "itmslctrCurrGPoly"
        Me.itmslctrCurrGPoly.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrGPoly.TabIndex = 1
        '
        'grpbxOuterGring
        '
        Me.grpbxOuterGring.Controls.Add(Me.lblCurrGPoint)
        Me.grpbxOuterGring.Controls.Add(Me.itmslctrCurrGPoint)
        Me.grpbxOuterGring.Controls.Add(Me.lblGRingLat)
        Me.grpbxOuterGring.Controls.Add(Me.txtbxGRingLatitude)
        Me.grpbxOuterGring.Controls.Add(Me.lblGRingLongitude)
        Me.grpbxOuterGring.Controls.Add(Me.txtbxGRingLongitude)
        Me.grpbxOuterGring.Location = New System.Drawing.Point(6, 50)
        Me.grpbxOuterGring.Name = "grpbxOuterGring"
        Me.grpbxOuterGring.Size = New System.Drawing.Size(588, 85)
        Me.grpbxOuterGring.TabIndex = 2
        Me.grpbxOuterGring.TabStop = False
        Me.grpbxOuterGring.Text = "Outer G-Ring"
        '
        'lblCurrGPoint
        '
        Me.lblCurrGPoint.Location = New System.Drawing.Point(6, 25)
        Me.lblCurrGPoint.Name = "lblCurrGPoint"
        Me.lblCurrGPoint.Size = New System.Drawing.Size(100, 13)
        Me.lblCurrGPoint.TabIndex = 0
        Me.lblCurrGPoint.Text = "Current Point:"
        '
        'itmslctrCurrGPoint
        '
        Me.itmslctrCurrGPoint.Location = New System.Drawing.Point(110, 16)
        Me.itmslctrCurrGPoint.Name = "itmslctrCurrGPoint"
        Me.itmslctrCurrGPoint.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrGPoint.TabIndex = 1
        '
        'lblGRingLat
        '
        Me.lblGRingLat.Location = New System.Drawing.Point(6, 55)
        Me.lblGRingLat.Name = "lblGRingLat"
        Me.lblGRingLat.Size = New System.Drawing.Size(100, 13)
        Me.lblGRingLat.TabIndex = 2
        Me.lblGRingLat.Text = "Latitude:"
        '
        'txtbxGRingLatitude
        '
        Me.txtbxGRingLatitude.Location = New System.Drawing.Point(110, 52)
        Me.txtbxGRingLatitude.Name = "txtbxGRingLatitude"
        Me.txtbxGRingLatitude.Size = New System.Drawing.Size(150, 20)
        Me.txtbxGRingLatitude.TabIndex = 3
        '
        'lblGRingLongitude
        '
        Me.lblGRingLongitude.Location = New System.Drawing.Point(290, 55)
        Me.lblGRingLongitude.Name = "lblGRingLongitude"
        Me.lblGRingLongitude.Size = New System.Drawing.Size(70, 13)
        Me.lblGRingLongitude.TabIndex = 4
        Me.lblGRingLongitude.Text = "Longitude:"
        '
        'txtbxGRingLongitude
        '
        Me.txtbxGRingLongitude.Location = New System.Drawing.Point(365, 52)
        Me.txtbxGRingLongitude.Name = "txtbxGRingLongitude"
        Me.txtbxGRingLongitude.Size = New System.Drawing.Size(150, 20)
        Me.txtbxGRingLongitude.TabIndex = 5
        '
        'grpbxExclusionGRings
        '
        Me.grpbxExclusionGRings.Controls.Add(Me.lblCurrExPoly)
        Me.grpbxExclusionGRings.Controls.Add(Me.itmslctrCurrExclusionPoly)
        Me.grpbxExclusionGRings.Controls.Add(Me.grpbxExclusionGRingPoints)
        Me.grpbxExclusionGRings.Location = New System.Drawing.Point(6, 141)
        Me.grpbxExclusionGRings.Name = "grpbxExclusionGRings"
        Me.grpbxExclusionGRings.Size = New System.Drawing.Size(588, 150)
        Me.grpbxExclusionGRings.TabIndex = 3
        Me.grpbxExclusionGRings.TabStop = False
        Me.grpbxExclusionGRings.Text = "Exclusion G-Rings"
        '
        'lblCurrExPoly
        '
        Me.lblCurrExPoly.Location = New System.Drawing.Point(6, 25)
        Me.lblCurrExPoly.Name = "lblCurrExPoly"
        Me.lblCurrExPoly.Size = New System.Drawing.Size(100, 13)
        Me.lblCurrExPoly.TabIndex = 0
        Me.lblCurrExPoly.Text = "Current Ring:"
        '
        'itmslctrCurrExclusionPoly
        '
        Me.itmslctrCurrExclusionPoly.Location = New System.Drawing.Point(110, 16)
        Me.itmslctrCurrExclusionPoly.Name = "itmslctrCurrExclusionPoly"
        Me.itmslctrCurrExclusionPoly.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrExclusionPoly.TabIndex = 1
        '
        'grpbxExclusionGRingPoints
        '
        Me.grpbxExclusionGRingPoints.Controls.Add(Me.lblCurrExGringPoint)
        Me.grpbxExclusionGRingPoints.Controls.Add(Me.itmslctrCurrExGRingPoint)
        Me.grpbxExclusionGRingPoints.Controls.Add(Me.lblExGpointLat)
        Me.grpbxExclusionGRingPoints.Controls.Add(Me.txtbxExGringPointLat)
        Me.grpbxExclusionGRingPoints.Controls.Add(Me.lblExGringPointLong)
        Me.grpbxExclusionGRingPoints.Controls.Add(Me.txtbxExGringPointLong)
        Me.grpbxExclusionGRingPoints.Location = New System.Drawing.Point(6, 52)
        Me.grpbxExclusionGRingPoints.Name = "grpbxExclusionGRingPoints"
        Me.grpbxExclusionGRingPoints.Size = New System.Drawing.Size(576, 88)
        Me.grpbxExclusionGRingPoints.TabIndex = 2
        Me.grpbxExclusionGRingPoints.TabStop = False
        Me.grpbxExclusionGRingPoints.Text = "Exclusion G-Ring Points"
        '
        'lblCurrExGringPoint
        '
        Me.lblCurrExGringPoint.Location = New System.Drawing.Point(6, 25)
        Me.lblCurrExGringPoint.Name = "lblCurrExGringPoint"
        Me.lblCurrExGringPoint.Size = New System.Drawing.Size(100, 13)
        Me.lblCurrExGringPoint.TabIndex = 0
        Me.lblCurrExGringPoint.Text = "Current Point:"
        '
        'itmslctrCurrExGRingPoint
        '
        Me.itmslctrCurrExGRingPoint.Location = New System.Drawing.Point(110, 16)
        Me.itmslctrCurrExGRingPoint.Name = "itmslctrCurrExGRingPoint"
        Me.itmslctrCurrExGRingPoint.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrExGRingPoint.TabIndex = 1
        '
        'lblExGpointLat
        '
        Me.lblExGpointLat.Location = New System.Drawing.Point(6, 55)
        Me.lblExGpointLat.Name = "lblExGpointLat"
        Me.lblExGpointLat.Size = New System.Drawing.Size(100, 13)
        Me.lblExGpointLat.TabIndex = 2
        Me.lblExGpointLat.Text = "Latitude:"
        '
        'txtbxExGringPointLat
        '
        Me.txtbxExGringPointLat.Location = New System.Drawing.Point(110, 52)
        Me.txtbxExGringPointLat.Name = "txtbxExGringPointLat"
        Me.txtbxExGringPointLat.Size = New System.Drawing.Size(150, 20)
        Me.txtbxExGringPointLat.TabIndex = 3
        '
        'lblExGringPointLong
        '
        Me.lblExGringPointLong.Location = New System.Drawing.Point(290, 55)
        Me.lblExGringPointLong.Name = "lblExGringPointLong"
        Me.lblExGringPointLong.Size = New System.Drawing.Size(70, 13)
        Me.lblExGringPointLong.TabIndex = 4
        Me.lblExGringPointLong.Text = "Longitude:"
        '
        'txtbxExGringPointLong
        '
        Me.txtbxExGringPointLong.Location = New System.Drawing.Point(365, 52)
        Me.txtbxExGringPointLong.Name = "txtbxExGringPointLong"
        Me.txtbxExGringPointLong.Size = New System.Drawing.Size(150, 20)
        Me.txtbxExGringPointLong.TabIndex = 5
        '
        'pnlKeywords
        '
        Me.pnlKeywords.Controls.Add(Me.tbctrlKeywords)
        '
        'tbctrlKeywords
        '
        Me.tbctrlKeywords.Controls.Add(Me.tbpgTheme)
        Me.tbctrlKeywords.Controls.Add(Me.tbpgPlace)
        Me.tbctrlKeywords.Controls.Add(Me.tbpgStratum)
        Me.tbctrlKeywords.Controls.Add(Me.tbpgTemporal)
        Me.tbctrlKeywords.Location = New System.Drawing.Point(3, 3)
        Me.tbctrlKeywords.Name = "tbctrlKeywords"
        Me.tbctrlKeywords.SelectedIndex = 0
        Me.tbctrlKeywords.Size = New System.Drawing.Size(600, 185)
        Me.tbctrlKeywords.TabIndex = 0
        '
        'tbpgTheme
        '
        Me.tbpgTheme.Controls.Add(Me.grpbxTheme)
        Me.tbpgTheme.Location = New System.Drawing.Point(4, 22)
        Me.tbpgTheme.Name = "tbpgTheme"
        Me.tbpgTheme.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgTheme.Size = New System.Drawing.Size(592, 159)
        Me.tbpgTheme.TabIndex = 0
        Me.tbpgTheme.Text = "Theme"
        Me.tbpgTheme.UseVisualStyleBackColor = True
        '
        'grpbxTheme
        '
        Me.grpbxTheme.Controls.Add(Me.lblCurrTheme)
        Me.grpbxTheme.Controls.Add(Me.itmslctrCurrTheme)
        Me.grpbxTheme.Controls.Add(Me.lblThesarusTheme)
        Me.grpbxTheme.Controls.Add(Me.txtbxThesarusTheme)
        Me.grpbxTheme.Controls.Add(Me.grpbxKeywordsTheme)
        Me.grpbxTheme.Location = New System.Drawing.Point(6, 6)
        Me.grpbxTheme.Name = "grpbxTheme"
        Me.grpbxTheme.Size = New System.Drawing.Size(580, 147)
        Me.grpbxTheme.TabIndex = 0
        Me.grpbxTheme.TabStop = False
        Me.grpbxTheme.Text = "Theme Keyword Sets"
        '
        'lblCurrTheme
        '
        Me.lblCurrTheme.Location = New System.Drawing.Point(6, 25)
        Me.lblCurrTheme.Name = "lblCurrTheme"
        Me.lblCurrTheme.Size = New System.Drawing.Size(100, 13)
        Me.lblCurrTheme.TabIndex = 0
        Me.lblCurrTheme.Text = "Current Set:"
        '
        'itmslctrCurrTheme
        '
        Me.itmslctrCurrTheme.Location = New System.Drawing.Point(110, 16)
        Me.itmslctrCurrTheme.Name = "itmslctrCurrTheme"
        Me.itmslctrCurrTheme.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrTheme.TabIndex = 1
        '
        'lblThesarusTheme
        '
        Me.lblThesarusTheme.Location = New System.Drawing.Point(6, 55)
        Me.lblThesarusTheme.Name = "lblThesarusTheme"
        Me.lblThesarusTheme.Size = New System.Drawing.Size(100, 13)
        Me.lblThesarusTheme.TabIndex = 2
        Me.lblThesarusTheme.Text = "Thesaurus:"
        '
        'txtbxThesarusTheme
        '
        Me.txtbxThesarusTheme.Location = New System.Drawing.Point(110, 52)
        Me.txtbxThesarusTheme.Name = "txtbxThesarusTheme"
        Me.txtbxThesarusTheme.Size = New System.Drawing.Size(464, 20)
        Me.txtbxThesarusTheme.TabIndex = 3
        '
        'grpbxKeywordsTheme
        '
        Me.grpbxKeywordsTheme.Controls.Add(Me.itmslctrCurrKeywordTheme)
        Me.grpbxKeywordsTheme.Controls.Add(Me.txtbxCurrKeywordTheme)
        Me.grpbxKeywordsTheme.Location = New System.Drawing.Point(6, 82)
        Me.grpbxKeywordsTheme.Name = "grpbxKeywordsTheme"
        Me.grpbxKeywordsTheme.Size = New System.Drawing.Size(568, 57)
        Me.grpbxKeywordsTheme.TabIndex = 4
        Me.grpbxKeywordsTheme.TabStop = False
        Me.grpbxKeywordsTheme.Text = "Keywords"
        '
        'itmslctrCurrKeywordTheme
        '
        Me.itmslctrCurrKeywordTheme.Location = New System.Drawing.Point(6, 18)
        Me.itmslctrCurrKeywordTheme.Name = "itmslctrCurrKeywordTheme"
        Me.itmslctrCurrKeywordTheme.Size = New System.Drawing.Size(250, 30)
        Me.itmslctrCurrKeywordTheme.TabIndex = 0
        '
        'txtbxCurrKeywordTheme
        '
        Me.txtbxCurrKeywordTheme.Location = New System.Drawing.Point(262, 23)
        Me.txtbxCurrKeywordTheme.Name = "txtbxCurrKeywordTheme"
        Me.txtbxCurrKeywordTheme.Size = New System.Drawing.Size(300, 20)
        Me.txtbxCurrKeywordTheme.TabIndex = 1
        '
        'tbpgPlace
        '
        Me.tbpgPlace.Controls.Add(Me.grpbxPlace)
        Me.tbpgPlace.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPlace.Name = "tbpgPlace"
        Me.tbpgPlace.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgPlace.Size = New System.Drawing.Size(592, 159)
        Me.tbpgPlace.TabIndex = 1
        Me.tbpgPlace.Text = "Place"
        Me.tbpgPlace.UseVisualStyleBackColor = True
        '
        'grpbxPlace
        '
        Me.grpbxPlace.Controls.Add(Me.lblCurrPlace)
        Me.grpbxPlace.Controls.Add(Me.itmslctrCurrPlace)
        Me.grpbxPlace.Controls.Add(Me.lblThesarusPlace)
        Me.grpbxPlace.Controls.Add(Me.txtbxThesarusPlace)
        Me.grpbxPlace.Controls.Add(Me.grpbxKeywordsPlace)
        Me.grpbxPlace.Location = New System.Drawing.Point(6, 6)
        Me.grpbxPlace.Name = "grpbxPlace"
        Me.grpbxPlace.Size = New System.Drawing.Size(580, 147)
        Me.grpbxPlace.TabIndex = 0
        Me.grpbxPlace.TabStop = False
        Me.grpbxPlace.Text = "Place Keyword Sets"
        '
        'lblCurrPlace
        '
        Me.lblCurrPlace.Location = New System.Drawing.Point(6, 25)
        Me.lblCurrPlace.Name = "lblCurrPlace"
        Me.lblCurrPlace.Size = New System.Drawing.Size(100, 13)
        Me.lblCurrPlace.TabIndex = 0
        Me.lblCurrPlace.Text = "Current Set:"
        '
        'itmslctrCurrPlace
        '
        Me.itmslctrCurrPlace.Location = New System.Drawing.Point(110, 16)
        Me.itmslctrCurrPlace.Name = "itmslctrCurrPlace"
        Me.itmslctrCurrPlace.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrPlace.TabIndex = 1
        '
        'lblThesarusPlace
        '
        Me.lblThesarusPlace.Location = New System.Drawing.Point(6, 55)
        Me.lblThesarusPlace.Name = "lblThesarusPlace"
        Me.lblThesarusPlace.Size = New System.Drawing.Size(100, 13)
        Me.lblThesarusPlace.TabIndex = 2
        Me.lblThesarusPlace.Text = "Thesaurus:"
        '
        'txtbxThesarusPlace
        '
        Me.txtbxThesarusPlace.Location = New System.Drawing.Point(110, 52)
        Me.txtbxThesarusPlace.Name = "txtbxThesarusPlace"
        Me.txtbxThesarusPlace.Size = New System.Drawing.Size(464, 20)
        Me.txtbxThesarusPlace.TabIndex = 3
        '
        'grpbxKeywordsPlace
        '
        Me.grpbxKeywordsPlace.Controls.Add(Me.itmslctrCurrKeywordPlace)
        Me.grpbxKeywordsPlace.Controls.Add(Me.txtbxCurrKeywordPlace)
        Me.grpbxKeywordsPlace.Location = New System.Drawing.Point(6, 82)
        Me.grpbxKeywordsPlace.Name = "grpbxKeywordsPlace"
        Me.grpbxKeywordsPlace.Size = New System.Drawing.Size(568, 57)
        Me.grpbxKeywordsPlace.TabIndex = 4
        Me.grpbxKeywordsPlace.TabStop = False
        Me.grpbxKeywordsPlace.Text = "Keywords"
        '
        'itmslctrCurrKeywordPlace
        '
        Me.itmslctrCurrKeywordPlace.Location = New System.Drawing.Point(6, 18)
        Me.itmslctrCurrKeywordPlace.Name = "itmslctrCurrKeywordPlace"
        Me.itmslctrCurrKeywordPlace.Size = New System.Drawing.Size(250, 30)
        Me.itmslctrCurrKeywordPlace.TabIndex = 0
        '
        'txtbxCurrKeywordPlace
        '
        Me.txtbxCurrKeywordPlace.Location = New System.Drawing.Point(262, 23)
        Me.txtbxCurrKeywordPlace.Name = "txtbxCurrKeywordPlace"
        Me.txtbxCurrKeywordPlace.Size = New System.Drawing.Size(300, 20)
        Me.txtbxCurrKeywordPlace.TabIndex = 1
        '
        'tbpgStratum
        '
        Me.tbpgStratum.Controls.Add(Me.grpbxStratum)
        Me.tbpgStratum.Location = New System.Drawing.Point(4, 22)
        Me.tbpgStratum.Name = "tbpgStratum"
        Me.tbpgStratum.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgStratum.Size = New System.Drawing.Size(592, 159)
        Me.tbpgStratum.TabIndex = 2
        Me.tbpgStratum.Text = "Stratum"
        Me.tbpgStratum.UseVisualStyleBackColor = True
        '
        'grpbxStratum
        '
        Me.grpbxStratum.Controls.Add(Me.lblCurrStratum)
        Me.grpbxStratum.Controls.Add(Me.itmslctrCurrStratum)
        Me.grpbxStratum.Controls.Add(Me.lblThesarusStratum)
        Me.grpbxStratum.Controls.Add(Me.txtbxThesarusStratum)
        Me.grpbxStratum.Controls.Add(Me.grpbxKeywordsStratum)
        Me.grpbxStratum.Location = New System.Drawing.Point(6, 6)
        Me.grpbxStratum.Name = "grpbxStratum"
        Me.grpbxStratum.Size = New System.Drawing.Size(580, 147)
        Me.grpbxStratum.TabIndex = 0
        Me.grpbxStratum.TabStop = False
        Me.grpbxStratum.Text = "Stratum Keyword Sets"
        '
        'lblCurrStratum
        '
        Me.lblCurrStratum.Location = New System.Drawing.Point(6, 25)
        Me.lblCurrStratum.Name = "lblCurrStratum"
        Me.lblCurrStratum.Size = New System.Drawing.Size(100, 13)
        Me.lblCurrStratum.TabIndex = 0
        Me.lblCurrStratum.Text = "Current Set:"
        '
        'itmslctrCurrStratum
        '
        Me.itmslctrCurrStratum.Location = New System.Drawing.Point(110, 16)
        Me.itmslctrCurrStratum.Name = "itmslctrCurrStratum"
        Me.itmslctrCurrStratum.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrStratum.TabIndex = 1
        '
        'lblThesarusStratum
        '
        Me.lblThesarusStratum.Location = New System.Drawing.Point(6, 55)
        Me.lblThesarusStratum.Name = "lblThesarusStratum"
        Me.lblThesarusStratum.Size = New System.Drawing.Size(100, 13)
        Me.lblThesarusStratum.TabIndex = 2
        Me.lblThesarusStratum.Text = "Thesaurus:"
        '
        'txtbxThesarusStratum
        '
        Me.txtbxThesarusStratum.Location = New System.Drawing.Point(110, 52)
        Me.txtbxThesarusStratum.Name = "txtbxThesarusStratum"
        Me.txtbxThesarusStratum.Size = New System.Drawing.Size(464, 20)
        Me.txtbxThesarusStratum.TabIndex = 3
        '
        'grpbxKeywordsStratum
        '
        Me.grpbxKeywordsStratum.Controls.Add(Me.itmslctrCurrKeywordStratum)
        Me.grpbxKeywordsStratum.Controls.Add(Me.txtbxCurrKeywordStratum)
        Me.grpbxKeywordsStratum.Location = New System.Drawing.Point(6, 82)
        Me.grpbxKeywordsStratum.Name = "grpbxKeywordsStratum"
        Me.grpbxKeywordsStratum.Size = New System.Drawing.Size(568, 57)
        Me.grpbxKeywordsStratum.TabIndex = 4
        Me.grpbxKeywordsStratum.TabStop = False
        Me.grpbxKeywordsStratum.Text = "Keywords"
        '
        'itmslctrCurrKeywordStratum
        '
        Me.itmslctrCurrKeywordStratum.Location = New System.Drawing.Point(6, 18)
        Me.itmslctrCurrKeywordStratum.Name = "itmslctrCurrKeywordStratum"
        Me.itmslctrCurrKeywordStratum.Size = New System.Drawing.Size(250, 30)
        Me.itmslctrCurrKeywordStratum.TabIndex = 0
        '
        'txtbxCurrKeywordStratum
        '
        Me.txtbxCurrKeywordStratum.Location = New System.Drawing.Point(262, 23)
        Me.txtbxCurrKeywordStratum.Name = "txtbxCurrKeywordStratum"
        Me.txtbxCurrKeywordStratum.Size = New System.Drawing.Size(300, 20)
        Me.txtbxCurrKeywordStratum.TabIndex = 1
        '
        'tbpgTemporal
        '
        Me.tbpgTemporal.Controls.Add(Me.grpbxTemporal)
        Me.tbpgTemporal.Location = New System.Drawing.Point(4, 22)
        Me.tbpgTemporal.Name = "tbpgTemporal"
        Me.tbpgTemporal.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgTemporal.Size = New System.Drawing.Size(592, 159)
        Me.tbpgTemporal.TabIndex = 3
        Me.tbpgTemporal.Text = "Temporal"
        Me.tbpgTemporal.UseVisualStyleBackColor = True
        '
        'grpbxTemporal
        '
        Me.grpbxTemporal.Controls.Add(Me.lblCurrTemporal)
        Me.grpbxTemporal.Controls.Add(Me.itmslctrCurrTemporal)
        Me.grpbxTemporal.Controls.Add(Me.lblThesarusTemporal)
        Me.grpbxTemporal.Controls.Add(Me.txtbxThesarusTemporal)
        Me.grpbxTemporal.Controls.Add(Me.grpbxKeywordsTemporal)
        Me.grpbxTemporal.Location = New System.Drawing.Point(6, 6)
        Me.grpbxTemporal.Name = "grpbxTemporal"
        Me.grpbxTemporal.Size = New System.Drawing.Size(580, 147)
        Me.grpbxTemporal.TabIndex = 0
        Me.grpbxTemporal.TabStop = False
        Me.grpbxTemporal.Text = "Temporal Keyword Sets"
        '
        'lblCurrTemporal
        '
        Me.lblCurrTemporal.Location = New System.Drawing.Point(6, 25)
        Me.lblCurrTemporal.Name = "lblCurrTemporal"
        Me.lblCurrTemporal.Size = New System.Drawing.Size(100, 13)
        Me.lblCurrTemporal.TabIndex = 0
        Me.lblCurrTemporal.Text = "Current Set:"
        '
        'itmslctrCurrTemporal
        '
        Me.itmslctrCurrTemporal.Location = New System.Drawing.Point(110, 16)
        Me.itmslctrCurrTemporal.Name = "itmslctrCurrTemporal"
        Me.itmslctrCurrTemporal.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrTemporal.TabIndex = 1
        '
        'lblThesarusTemporal
        '
        Me.lblThesarusTemporal.Location = New System.Drawing.Point(6, 55)
        Me.lblThesarusTemporal.Name = "lblThesarusTemporal"
        Me.lblThesarusTemporal.Size = New System.Drawing.Size(100, 13)
        Me.lblThesarusTemporal.TabIndex = 2
        Me.lblThesarusTemporal.Text = "Thesaurus:"
        '
        'txtbxThesarusTemporal
        '
        Me.txtbxThesarusTemporal.Location = New System.Drawing.Point(110, 52)
        Me.txtbxThesarusTemporal.Name = "txtbxThesarusTemporal"
        Me.txtbxThesarusTemporal.Size = New System.Drawing.Size(464, 20)
        Me.txtbxThesarusTemporal.TabIndex = 3
        '
        'grpbxKeywordsTemporal
        '
        Me.grpbxKeywordsTemporal.Controls.Add(Me.itmslctrCurrKeywordTemporal)
        Me.grpbxKeywordsTemporal.Controls.Add(Me.txtbxCurrKeywordTemporal)
        Me.grpbxKeywordsTemporal.Location = New System.Drawing.Point(6, 82)
        Me.grpbxKeywordsTemporal.Name = "grpbxKeywordsTemporal"
        Me.grpbxKeywordsTemporal.Size = New System.Drawing.Size(568, 57)
        Me.grpbxKeywordsTemporal.TabIndex = 4
        Me.grpbxKeywordsTemporal.TabStop = False
        Me.grpbxKeywordsTemporal.Text = "Keywords"
        '
        'itmslctrCurrKeywordTemporal
        '
        Me.itmslctrCurrKeywordTemporal.Location = New System.Drawing.Point(6, 18)
        Me.itmslctrCurrKeywordTemporal.Name = "itmslctrCurrKeywordTemporal"
        Me.itmslctrCurrKeywordTemporal.Size = New System.Drawing.Size(250, 30)
        Me.itmslctrCurrKeywordTemporal.TabIndex = 0
        '
        'txtbxCurrKeywordTemporal
        '
        Me.txtbxCurrKeywordTemporal.Location = New System.Drawing.Point(262, 23)
        Me.txtbxCurrKeywordTemporal.Name = "txtbxCurrKeywordTemporal"
        Me.txtbxCurrKeywordTemporal.Size = New System.Drawing.Size(300, 20)
        Me.txtbxCurrKeywordTemporal.TabIndex = 1
        '
        'pnlAccessConstraints
        '
        Me.pnlAccessConstraints.Controls.Add(Me.grpbxAccessConstraints)
        '
        'grpbxAccessConstraints
        '
        Me.grpbxAccessConstraints.Controls.Add(Me.txtbxAccessConstraints)
        Me.grpbxAccessConstraints.Location = New System.Drawing.Point(3, 3)
        Me.grpbxAccessConstraints.Name = "grpbxAccessConstraints"
        Me.grpbxAccessConstraints.Size = New System.Drawing.Size(600, 200)
        Me.grpbxAccessConstraints.TabIndex = 0
        Me.grpbxAccessConstraints.TabStop = False
        Me.grpbxAccessConstraints.Text = "Access Constraints"
        '
        'txtbxAccessConstraints
        '
        Me.txtbxAccessConstraints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxAccessConstraints.Location = New System.Drawing.Point(3, 16)
        Me.txtbxAccessConstraints.Multiline = True
        Me.txtbxAccessConstraints.Name = "txtbxAccessConstraints"
        Me.txtbxAccessConstraints.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxAccessConstraints.Size = New System.Drawing.Size(594, 181)
        Me.txtbxAccessConstraints.TabIndex = 0
        '
        'pnlUseConstraints
        '
        Me.pnlUseConstraints.Controls.Add(Me.grpbxUseConstraints)
        '
        'grpbxUseConstraints
        '
        Me.grpbxUseConstraints.Controls.Add(Me.txtbxUseConstraints)
        Me.grpbxUseConstraints.Location = New System.Drawing.Point(3, 3)
        Me.grpbxUseConstraints.Name = "grpbxUseConstraints"
        Me.grpbxUseConstraints.Size = New System.Drawing.Size(600, 200)
        Me.grpbxUseConstraints.TabIndex = 0
        Me.grpbxUseConstraints.TabStop = False
        Me.grpbxUseConstraints.Text = "Use Constraints"
        '
        'txtbxUseConstraints
        '
        Me.txtbxUseConstraints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxUseConstraints.Location = New System.Drawing.Point(3, 16)
        Me.txtbxUseConstraints.Multiline = True
        Me.txtbxUseConstraints.Name = "txtbxUseConstraints"
        Me.txtbxUseConstraints.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxUseConstraints.Size = New System.Drawing.Size(594, 181)
        Me.txtbxUseConstraints.TabIndex = 0
        '
        'pnlPointOfContact
        '
        Me.pnlPointOfContact.Controls.Add(Me.lblPointOfContact)
        Me.pnlPointOfContact.Controls.Add(Me.txtbxPointOfContact)
        Me.pnlPointOfContact.Controls.Add(Me.btnPointOfContactDetails)
        '
        'lblPointOfContact
        '
        Me.lblPointOfContact.Location = New System.Drawing.Point(6, 8)
        Me.lblPointOfContact.Name = "lblPointOfContact"
        Me.lblPointOfContact.Size = New System.Drawing.Size(50, 13)
        Me.lblPointOfContact.TabIndex = 0
        Me.lblPointOfContact.Text = "Contact:"
        '
        'txtbxPointOfContact
        '
        Me.txtbxPointOfContact.Location = New System.Drawing.Point(60, 5)
        Me.txtbxPointOfContact.Name = "txtbxPointOfContact"
        Me.txtbxPointOfContact.ReadOnly = True
        Me.txtbxPointOfContact.Size = New System.Drawing.Size(462, 20)
        Me.txtbxPointOfContact.TabIndex = 1
        '
        'btnPointOfContactDetails
        '
        Me.btnPointOfContactDetails.Location = New System.Drawing.Point(528, 3)
        Me.btnPointOfContactDetails.Name = "btnPointOfContactDetails"
        Me.btnPointOfContactDetails.Size = New System.Drawing.Size(75, 23)
        Me.btnPointOfContactDetails.TabIndex = 2
        Me.btnPointOfContactDetails.Text = "Details..."
        Me.btnPointOfContactDetails.UseVisualStyleBackColor = True
        '
        'pnlBrowseGraphic
        '
        Me.pnlBrowseGraphic.Controls.Add(Me.lblCurrGraphic)
        Me.pnlBrowseGraphic.Controls.Add(Me.itmslctrCurrGraphic)
        Me.pnlBrowseGraphic.Controls.Add(Me.lblGraphicFilename)
        Me.pnlBrowseGraphic.Controls.Add(Me.txtbxGraphicFilename)
        Me.pnlBrowseGraphic.Controls.Add(Me.lblGraphicFileType)
        Me.pnlBrowseGraphic.Controls.Add(Me.cmbxGraphicFileType)
        Me.pnlBrowseGraphic.Controls.Add(Me.lblGraphicDescription)
        Me.pnlBrowseGraphic.Controls.Add(Me.txtbxGraphicDescription)
        '
        'lblCurrGraphic
        '
        Me.lblCurrGraphic.Location = New System.Drawing.Point(9, 12)
        Me.lblCurrGraphic.Name = "lblCurrGraphic"
        Me.lblCurrGraphic.Size = New System.Drawing.Size(100, 13)
        Me.lblCurrGraphic.TabIndex = 0
        Me.lblCurrGraphic.Text = "Current Graphic:"
        '
        'itmslctrCurrGraphic
        '
        Me.itmslctrCurrGraphic.Location = New System.Drawing.Point(115, 3)
        Me.itmslctrCurrGraphic.Name = "itmslctrCurrGraphic"
        Me.itmslctrCurrGraphic.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrGraphic.TabIndex = 1
        '
        'lblGraphicFilename
        '
        Me.lblGraphicFilename.Location = New System.Drawing.Point(9, 43)
        Me.lblGraphicFilename.Name = "lblGraphicFilename"
        Me.lblGraphicFilename.Size = New System.Drawing.Size(100, 13)
        Me.lblGraphicFilename.TabIndex = 2
        Me.lblGraphicFilename.Text = "File Name:"
        '
        'txtbxGraphicFilename
        '
        Me.txtbxGraphicFilename.Location = New System.Drawing.Point(115, 40)
        Me.txtbxGraphicFilename.Name = "txtbxGraphicFilename"
        Me.txtbxGraphicFilename.Size = New System.Drawing.Size(485, 20)
        Me.txtbxGraphicFilename.TabIndex = 3
        '
        'lblGraphicFileType
        '
        Me.lblGraphicFileType.Location = New System.Drawing.Point(9, 70)
        Me.lblGraphicFileType.Name = "lblGraphicFileType"
        Me.lblGraphicFileType.Size = New System.Drawing.Size(100, 13)
        Me.lblGraphicFileType.TabIndex = 4
        Me.lblGraphicFileType.Text = "File Type:"
        '
        'cmbxGraphicFileType
        '
        Me.cmbxGraphicFileType.FormattingEnabled = True
        Me.cmbxGraphicFileType.Items.AddRange(New Object() {"Computer Graphics Metafile (*.CGM)", "Encapsulated PostScript (*.EPS)", "Enhanced Metafile (*.EMF)", "Graphic Interchange Format (*.GIF)", "Joint Photographic Experts Group (*.JPEG)", "Portable Bit Map (*.PBM)", "Portable Network Graphics (*.PNG)", "Tagged Image File Format (*.TIFF)", "Windows Metafile (*.WMF)", "X-Windows Dump (*.XWD)"})
        Me.cmbxGraphicFileType.Location = New System.Drawing.Point(115, 67)
        Me.cmbxGraphicFileType.Name = "cmbxGraphicFileType"
        Me.cmbxGraphicFileType.Size = New System.Drawing.Size(300, 21)
        Me.cmbxGraphicFileType.TabIndex = 5
        '
        'lblGraphicDescription
        '
        Me.lblGraphicDescription.Location = New System.Drawing.Point(9, 97)
        Me.lblGraphicDescription.Name = "lblGraphicDescription"
        Me.lblGraphicDescription.Size = New System.Drawing.Size(100, 13)
        Me.lblGraphicDescription.TabIndex = 6
        Me.lblGraphicDescription.Text = "Description:"
        '
        'txtbxGraphicDescription
        '
        Me.txtbxGraphicDescription.Location = New System.Drawing.Point(115, 94)
        Me.txtbxGraphicDescription.Multiline = True
        Me.txtbxGraphicDescription.Name = "txtbxGraphicDescription"
        Me.txtbxGraphicDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxGraphicDescription.Size = New System.Drawing.Size(485, 60)
        Me.txtbxGraphicDescription.TabIndex = 7
        '
        'pnlDataSetCredit
        '
        Me.pnlDataSetCredit.Controls.Add(Me.grpbxDataCredit)
        '
        'grpbxDataCredit
        '
        Me.grpbxDataCredit.Controls.Add(Me.txtbxDataCredit)
        Me.grpbxDataCredit.Location = New System.Drawing.Point(3, 3)
        Me.grpbxDataCredit.Name = "grpbxDataCredit"
        Me.grpbxDataCredit.Size = New System.Drawing.Size(600, 200)
        Me.grpbxDataCredit.TabIndex = 0
        Me.grpbxDataCredit.TabStop = False
        Me.grpbxDataCredit.Text = "Data Set Credit"
        '
        'txtbxDataCredit
        '
        Me.txtbxDataCredit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxDataCredit.Location = New System.Drawing.Point(3, 16)
        Me.txtbxDataCredit.Multiline = True
        Me.txtbxDataCredit.Name = "txtbxDataCredit"
        Me.txtbxDataCredit.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxDataCredit.Size = New System.Drawing.Size(594, 181)
        Me.txtbxDataCredit.TabIndex = 0
        '
        'pnlSecurity
        '
        Me.pnlSecurity.Controls.Add(Me.lblSecClassificationSystem)
        Me.pnlSecurity.Controls.Add(Me.txtbxSecurityClassificationSystem)
        Me.pnlSecurity.Controls.Add(Me.lblSecClassification)
        Me.pnlSecurity.Controls.Add(Me.cmbxSecurityClassification)
        Me.pnlSecurity.Controls.Add(Me.lblSecHandlingDesc)
        Me.pnlSecurity.Controls.Add(Me.txtbxSecHandlingDescription)
        '
        'lblSecClassificationSystem
        '
        Me.lblSecClassificationSystem.Location = New System.Drawing.Point(9, 9)
        Me.lblSecClassificationSystem.Name = "lblSecClassificationSystem"
        Me.lblSecClassificationSystem.Size = New System.Drawing.Size(130, 13)
        Me.lblSecClassificationSystem.TabIndex = 0
        Me.lblSecClassificationSystem.Text = "Classification System:"
        '
        'txtbxSecurityClassificationSystem
        '
        Me.txtbxSecurityClassificationSystem.Location = New System.Drawing.Point(145, 6)
        Me.txtbxSecurityClassificationSystem.Name = "txtbxSecurityClassificationSystem"
        Me.txtbxSecurityClassificationSystem.Size = New System.Drawing.Size(455, 20)
        Me.txtbxSecurityClassificationSystem.TabIndex = 1
        '
        'lblSecClassification
        '
        Me.lblSecClassification.Location = New System.Drawing.Point(9, 36)
        Me.lblSecClassification.Name = "lblSecClassification"
        Me.lblSecClassification.Size = New System.Drawing.Size(130, 13)
        Me.lblSecClassification.TabIndex = 2
        Me.lblSecClassification.Text = "Classification:"
        '
        'cmbxSecurityClassification
        '
        Me.cmbxSecurityClassification.FormattingEnabled = True
        Me.cmbxSecurityClassification.Items.AddRange(New Object() {"Top secret", "Secret", "Confidential", "Restricted", "Unclassified", "Sensitive"})
        Me.cmbxSecurityClassification.Location = New System.Drawing.Point(145, 33)
        Me.cmbxSecurityClassification.Name = "cmbxSecurityClassification"
        Me.cmbxSecurityClassification.Size = New System.Drawing.Size(200, 21)
        Me.cmbxSecurityClassification.TabIndex = 3
        '
        'lblSecHandlingDesc
        '
        Me.lblSecHandlingDesc.Location = New System.Drawing.Point(9, 63)
        Me.lblSecHandlingDesc.Name = "lblSecHandlingDesc"
        Me.lblSecHandlingDesc.Size = New System.Drawing.Size(130, 13)
        Me.lblSecHandlingDesc.TabIndex = 4
        Me.lblSecHandlingDesc.Text = "Handling Description:"
        '
        'txtbxSecHandlingDescription
        '
        Me.txtbxSecHandlingDescription.Location = New System.Drawing.Point(145, 60)
        Me.txtbxSecHandlingDescription.Multiline = True
        Me.txtbxSecHandlingDescription.Name = "txtbxSecHandlingDescription"
        Me.txtbxSecHandlingDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxSecHandlingDescription.Size = New System.Drawing.Size(455, 60)
        Me.txtbxSecHandlingDescription.TabIndex = 5
        '
        'pnlEnvironment
        '
        Me.pnlEnvironment.Controls.Add(Me.grpbxDataSetEnvironment)
        '
        'grpbxDataSetEnvironment
        '
        Me.grpbxDataSetEnvironment.Controls.Add(Me.txtbxDataSetEnvironment)
        Me.grpbxDataSetEnvironment.Location = New System.Drawing.Point(3, 3)
        Me.grpbxDataSetEnvironment.Name = "grpbxDataSetEnvironment"
        Me.grpbxDataSetEnvironment.Size = New System.Drawing.Size(600, 200)
        Me.grpbxDataSetEnvironment.TabIndex = 0
        Me.grpbxDataSetEnvironment.TabStop = False
        Me.grpbxDataSetEnvironment.Text = "Native Data Set Environment"
        '
        'txtbxDataSetEnvironment
        '
        Me.txtbxDataSetEnvironment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxDataSetEnvironment.Location = New System.Drawing.Point(3, 16)
        Me.txtbxDataSetEnvironment.Multiline = True
        Me.txtbxDataSetEnvironment.Name = "txtbxDataSetEnvironment"
        Me.txtbxDataSetEnvironment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxDataSetEnvironment.Size = New System.Drawing.Size(594, 181)
        Me.txtbxDataSetEnvironment.TabIndex = 0
        '
        'pnlCrossRef
        '
        Me.pnlCrossRef.Controls.Add(Me.grpbxCrossRefCitations)
        '
        'grpbxCrossRefCitations
        '
        Me.grpbxCrossRefCitations.Controls.Add(Me.lblCurrCrossRef)
        Me.grpbxCrossRefCitations.Controls.Add(Me.itmslctrCurrCrossRef)
        Me.grpbxCrossRefCitations.Controls.Add(Me.lblCrossRefTitle)
        Me.grpbxCrossRefCitations.Controls.Add(Me.txtbxCrossRefTitle)
        Me.grpbxCrossRefCitations.Controls.Add(Me.btnCrossRefDetails)
        Me.grpbxCrossRefCitations.Location = New System.Drawing.Point(3, 3)
        Me.grpbxCrossRefCitations.Name = "grpbxCrossRefCitations"
        Me.grpbxCrossRefCitations.Size = New System.Drawing.Size(600, 85)
        Me.grpbxCrossRefCitations.TabIndex = 0
        Me.grpbxCrossRefCitations.TabStop = False
        Me.grpbxCrossRefCitations.Text = "Cross Reference Citations"
        '
        'lblCurrCrossRef
        '
        Me.lblCurrCrossRef.Location = New System.Drawing.Point(6, 25)
        Me.lblCurrCrossRef.Name = "lblCurrCrossRef"
        Me.lblCurrCrossRef.Size = New System.Drawing.Size(100, 13)
        Me.lblCurrCrossRef.TabIndex = 0
        Me.lblCurrCrossRef.Text = "Current Citation:"
        '
        'itmslctrCurrCrossRef
        '
        Me.itmslctrCurrCrossRef.Location = New System.Drawing.Point(110, 16)
        Me.itmslctrCurrCrossRef.Name = "itmslctrCurrCrossRef"
        Me.itmslctrCurrCrossRef.Size = New System.Drawing.Size(300, 30)
        Me.itmslctrCurrCrossRef.TabIndex = 1
        '
        'lblCrossRefTitle
        '
        Me.lblCrossRefTitle.Location = New System.Drawing.Point(6, 55)
        Me.lblCrossRefTitle.Name = "lblCrossRefTitle"
        Me.lblCrossRefTitle.Size = New System.Drawing.Size(100, 13)
        Me.lblCrossRefTitle.TabIndex = 2
        Me.lblCrossRefTitle.Text = "Title:"
        '
        'txtbxCrossRefTitle
        '
        Me.txtbxCrossRefTitle.Location = New System.Drawing.Point(110, 52)
        Me.txtbxCrossRefTitle.Name = "txtbxCrossRefTitle"
        Me.txtbxCrossRefTitle.ReadOnly = True
        Me.txtbxCrossRefTitle.Size = New System.Drawing.Size(400, 20)
        Me.txtbxCrossRefTitle.TabIndex = 3
        '
        'btnCrossRefDetails
        '
        Me.btnCrossRefDetails.Location = New System.Drawing.Point(516, 50)
        Me.btnCrossRefDetails.Name = "btnCrossRefDetails"
        Me.btnCrossRefDetails.Size = New System.Drawing.Size(75, 23)
        Me.btnCrossRefDetails.TabIndex = 4
        Me.btnCrossRefDetails.Text = "Details..."
        Me.btnCrossRefDetails.UseVisualStyleBackColor = True
        Me.pnlSingDateTime.ResumeLayout(False)
        Me.pnlSingDateTime.PerformLayout()
        Me.pnlRangeDateTime.ResumeLayout(False)
        Me.pnlRangeDateTime.PerformLayout()
        Me.pnlMultDateTime.ResumeLayout(False)
        Me.pnlMultDateTime.PerformLayout()
        Me.grpbxBounding.ResumeLayout(False)
        Me.grpbxBounding.PerformLayout()
        Me.grpbxOuterGring.ResumeLayout(False)
        Me.grpbxOuterGring.PerformLayout()
        Me.grpbxExclusionGRingPoints.ResumeLayout(False)
        Me.grpbxExclusionGRingPoints.PerformLayout()
        Me.grpbxExclusionGRings.ResumeLayout(False)
        Me.grpbxExclusionGRings.PerformLayout()
        Me.grpbxGPolygons.ResumeLayout(False)
        Me.grpbxGPolygons.PerformLayout()
        Me.grpbxKeywordsTheme.ResumeLayout(False)
        Me.grpbxKeywordsTheme.PerformLayout()
        Me.grpbxTheme.ResumeLayout(False)
        Me.grpbxTheme.PerformLayout()
        Me.tbpgTheme.ResumeLayout(False)
        Me.tbpgTheme.PerformLayout()
        Me.grpbxKeywordsPlace.ResumeLayout(False)
        Me.grpbxKeywordsPlace.PerformLayout()
        Me.grpbxPlace.ResumeLayout(False)
        Me.grpbxPlace.PerformLayout()
        Me.tbpgPlace.ResumeLayout(False)
        Me.tbpgPlace.PerformLayout()
        Me.grpbxKeywordsStratum.ResumeLayout(False)
        Me.grpbxKeywordsStratum.PerformLayout()
        Me.grpbxStratum.ResumeLayout(False)
        Me.grpbxStratum.PerformLayout()
        Me.tbpgStratum.ResumeLayout(False)
        Me.tbpgStratum.PerformLayout()
        Me.grpbxKeywordsTemporal.ResumeLayout(False)
        Me.grpbxKeywordsTemporal.PerformLayout()
        Me.grpbxTemporal.ResumeLayout(False)
        Me.grpbxTemporal.PerformLayout()
        Me.tbpgTemporal.ResumeLayout(False)
        Me.tbpgTemporal.PerformLayout()
        Me.tbctrlKeywords.ResumeLayout(False)
        Me.grpbxAccessConstraints.ResumeLayout(False)
        Me.grpbxAccessConstraints.PerformLayout()
        Me.grpbxUseConstraints.ResumeLayout(False)
        Me.grpbxUseConstraints.PerformLayout()
        Me.grpbxDataCredit.ResumeLayout(False)
        Me.grpbxDataCredit.PerformLayout()
        Me.grpbxDataSetEnvironment.ResumeLayout(False)
        Me.grpbxDataSetEnvironment.PerformLayout()
        Me.grpbxCrossRefCitations.ResumeLayout(False)
        Me.grpbxCrossRefCitations.PerformLayout()

    End Sub

End Class
