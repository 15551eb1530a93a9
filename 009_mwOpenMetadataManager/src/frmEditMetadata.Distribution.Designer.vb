Partial Class frmEditMetadata

    ''' <summary>
    ''' The Distribution panel (distributions, with their general information, standard order
    ''' processes and available time period) and the Metadata Reference panels (general and
    ''' extensions).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeDistributionPanels()
        Me.lblCurrDistribution = New System.Windows.Forms.Label
        Me.itmslctrCurrDistribution = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.tbctrlDistribution = New System.Windows.Forms.TabControl
        Me.tbpgDistGeneral = New System.Windows.Forms.TabPage
        Me.tbpgDistStandardOrder = New System.Windows.Forms.TabPage
        Me.tbpgDistAvailTimePerod = New System.Windows.Forms.TabPage
        Me.lblDistGenDistributor = New System.Windows.Forms.Label
        Me.txtbxDistGenDistributor = New System.Windows.Forms.TextBox
        Me.btnDistGenDistributor = New System.Windows.Forms.Button
        Me.grpbxDistGenResourceDesc = New System.Windows.Forms.GroupBox
        Me.txtbxDistGenResourceDesc = New System.Windows.Forms.TextBox
        Me.grpbxDistGenDistributionLiability = New System.Windows.Forms.GroupBox
        Me.txtbxDistGenDistributionLiability = New System.Windows.Forms.TextBox
        Me.grpbxDistGenCustomOrderProcess = New System.Windows.Forms.GroupBox
        Me.txtbxDistGenCustomOrderProcess = New System.Windows.Forms.TextBox
        Me.grpbxDistGenTechnicalPrereq = New System.Windows.Forms.GroupBox
        Me.txtbxDistGenTechnicalPrereq = New System.Windows.Forms.TextBox
        Me.grpbxStandardOrder = New System.Windows.Forms.GroupBox
        Me.lblCurrOrder = New System.Windows.Forms.Label
        Me.itmslctrCurrOrder = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.grpbxOrderType = New System.Windows.Forms.GroupBox
        Me.rdobtnOrderNonDigital = New System.Windows.Forms.RadioButton
        Me.rdobtnOrderDigital = New System.Windows.Forms.RadioButton
        Me.grpbxNonDigitalOrder = New System.Windows.Forms.GroupBox
        Me.txtbxNonDigital = New System.Windows.Forms.TextBox
        Me.grpbxDigitalOrder = New System.Windows.Forms.GroupBox
        Me.lblDigitalOrdersDialog = New System.Windows.Forms.Label
        Me.lblDigitalCount = New System.Windows.Forms.Label
        Me.btnDigitalOrderDetails = New System.Windows.Forms.Button
        Me.lblOrderFees = New System.Windows.Forms.Label
        Me.txtbxOrderFees = New System.Windows.Forms.TextBox
        Me.lblOrderTurnaround = New System.Windows.Forms.Label
        Me.txtbxOrderTurnaround = New System.Windows.Forms.TextBox
        Me.brpbxOrderInstructions = New System.Windows.Forms.GroupBox
        Me.txtbxOrderInstructions = New System.Windows.Forms.TextBox
        Me.rdobtnDistSingDateTime = New System.Windows.Forms.RadioButton
        Me.rdobtnDistRangeDateTime = New System.Windows.Forms.RadioButton
        Me.rdobtnDistMultDateTime = New System.Windows.Forms.RadioButton
        Me.pnlDistSingDateTime = New System.Windows.Forms.Panel
        Me.lblSingDistDate = New System.Windows.Forms.Label
        Me.cmbxSingDistDate = New System.Windows.Forms.ComboBox
        Me.lblSingDistTime = New System.Windows.Forms.Label
        Me.cmbxSingDistTime = New System.Windows.Forms.ComboBox
        Me.pnlDistRangeDateTime = New System.Windows.Forms.Panel
        Me.lblStartDistDate = New System.Windows.Forms.Label
        Me.cmbxStartDistDate = New System.Windows.Forms.ComboBox
        Me.lblStartDistTime = New System.Windows.Forms.Label
        Me.cmbxStartDistTime = New System.Windows.Forms.ComboBox
        Me.lblStopDistDate = New System.Windows.Forms.Label
        Me.cmbxStopDistDate = New System.Windows.Forms.ComboBox
        Me.lblStopDistTime = New System.Windows.Forms.Label
        Me.cmbxStopDistTime = New System.Windows.Forms.ComboBox
        Me.pnlDistMultDateTime = New System.Windows.Forms.Panel
        Me.lblCurrDistDateTime = New System.Windows.Forms.Label
        Me.itmslctrCurrDistDateTime = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblMultDistDate = New System.Windows.Forms.Label
        Me.cmbxMultDistDate = New System.Windows.Forms.ComboBox
        Me.lblMultDistTime = New System.Windows.Forms.Label
        Me.cmbxMultDistTime = New System.Windows.Forms.ComboBox
        Me.lblMetadataDate = New System.Windows.Forms.Label
        Me.txtbxMetadataDate = New System.Windows.Forms.TextBox
        Me.lblMetadataReviewDate = New System.Windows.Forms.Label
        Me.txtbxMetadataReviewDate = New System.Windows.Forms.TextBox
        Me.lblMetadataFutureReviewDate = New System.Windows.Forms.Label
        Me.txtbxMetadataFutureReviewDate = New System.Windows.Forms.TextBox
        Me.lblMetadataTimeConvention = New System.Windows.Forms.Label
        Me.cmbxMetadataTimeConvention = New System.Windows.Forms.ComboBox
        Me.lblMetadataStandardName = New System.Windows.Forms.Label
        Me.cmbxMetadataStandardName = New System.Windows.Forms.ComboBox
        Me.lblMetadataStandardVersion = New System.Windows.Forms.Label
        Me.txtbxMetadataStandardVersion = New System.Windows.Forms.TextBox
        Me.lblContact = New System.Windows.Forms.Label
        Me.txtbxMetadataContact = New System.Windows.Forms.TextBox
        Me.btnMetadataContact = New System.Windows.Forms.Button
        Me.grpbxMetadataAccessConstraints = New System.Windows.Forms.GroupBox
        Me.txtbxMetadataAccessConstraints = New System.Windows.Forms.TextBox
        Me.grpbxMetadataUseConstraints = New System.Windows.Forms.GroupBox
        Me.txtbxMetadataUseConstraints = New System.Windows.Forms.TextBox
        Me.grpbxMetadataSecurity = New System.Windows.Forms.GroupBox
        Me.lblMetadataSecClassificationSystem = New System.Windows.Forms.Label
        Me.txtbxMetadataSecClassificationSystem = New System.Windows.Forms.TextBox
        Me.lblMetadataSecClassification = New System.Windows.Forms.Label
        Me.cmbxMetadataSecClassification = New System.Windows.Forms.ComboBox
        Me.grpbxMetadataSecurityHandlingInformation = New System.Windows.Forms.GroupBox
        Me.txtbxMetadataSecurityHandlingInformation = New System.Windows.Forms.TextBox
        Me.grpbxMetadataExtension = New System.Windows.Forms.GroupBox
        Me.lblCurrMetadataExtension = New System.Windows.Forms.Label
        Me.itmslctrCurrMetadataExtension = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblProfileName = New System.Windows.Forms.Label
        Me.txtbxProfileName = New System.Windows.Forms.TextBox
        Me.grpbxOnlineLinkages = New System.Windows.Forms.GroupBox
        Me.lblCurrLinkage = New System.Windows.Forms.Label
        Me.itmslctrCurrLinkage = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.txtbxCurrLinkage = New System.Windows.Forms.TextBox
        Me.tbctrlDistribution.SuspendLayout()
        Me.tbpgDistGeneral.SuspendLayout()
        Me.tbpgDistStandardOrder.SuspendLayout()
        Me.tbpgDistAvailTimePerod.SuspendLayout()
        Me.grpbxDistGenResourceDesc.SuspendLayout()
        Me.grpbxDistGenDistributionLiability.SuspendLayout()
        Me.grpbxDistGenCustomOrderProcess.SuspendLayout()
        Me.grpbxDistGenTechnicalPrereq.SuspendLayout()
        Me.grpbxStandardOrder.SuspendLayout()
        Me.grpbxOrderType.SuspendLayout()
        Me.grpbxNonDigitalOrder.SuspendLayout()
        Me.grpbxDigitalOrder.SuspendLayout()
        Me.brpbxOrderInstructions.SuspendLayout()
        Me.pnlDistSingDateTime.SuspendLayout()
        Me.pnlDistRangeDateTime.SuspendLayout()
        Me.pnlDistMultDateTime.SuspendLayout()
        Me.grpbxMetadataAccessConstraints.SuspendLayout()
        Me.grpbxMetadataUseConstraints.SuspendLayout()
        Me.grpbxMetadataSecurity.SuspendLayout()
        Me.grpbxMetadataSecurityHandlingInformation.SuspendLayout()
        Me.grpbxMetadataExtension.SuspendLayout()
        Me.grpbxOnlineLinkages.SuspendLayout()
        '
        'pnlDistribution
        '
        Me.pnlDistribution.Controls.Add(Me.tbctrlDistribution)
        Me.pnlDistribution.Controls.Add(Me.itmslctrCurrDistribution)
        Me.pnlDistribution.Controls.Add(Me.lblCurrDistribution)
        '
        'pnlMetadataGeneral
        '
        Me.pnlMetadataGeneral.Controls.Add(Me.grpbxMetadataSecurity)
        Me.pnlMetadataGeneral.Controls.Add(Me.grpbxMetadataUseConstraints)
        Me.pnlMetadataGeneral.Controls.Add(Me.grpbxMetadataAccessConstraints)
        Me.pnlMetadataGeneral.Controls.Add(Me.btnMetadataContact)
        Me.pnlMetadataGeneral.Controls.Add(Me.txtbxMetadataContact)
        Me.pnlMetadataGeneral.Controls.Add(Me.lblContact)
        Me.pnlMetadataGeneral.Controls.Add(Me.txtbxMetadataStandardVersion)
        Me.pnlMetadataGeneral.Controls.Add(Me.lblMetadataStandardVersion)
        Me.pnlMetadataGeneral.Controls.Add(Me.cmbxMetadataStandardName)
        Me.pnlMetadataGeneral.Controls.Add(Me.lblMetadataStandardName)
        Me.pnlMetadataGeneral.Controls.Add(Me.cmbxMetadataTimeConvention)
        Me.pnlMetadataGeneral.Controls.Add(Me.lblMetadataTimeConvention)
        Me.pnlMetadataGeneral.Controls.Add(Me.txtbxMetadataFutureReviewDate)
        Me.pnlMetadataGeneral.Controls.Add(Me.lblMetadataFutureReviewDate)
        Me.pnlMetadataGeneral.Controls.Add(Me.txtbxMetadataReviewDate)
        Me.pnlMetadataGeneral.Controls.Add(Me.lblMetadataReviewDate)
        Me.pnlMetadataGeneral.Controls.Add(Me.txtbxMetadataDate)
        Me.pnlMetadataGeneral.Controls.Add(Me.lblMetadataDate)
        '
        'pnlMetadataExtensions
        '
        Me.pnlMetadataExtensions.Controls.Add(Me.grpbxMetadataExtension)
        '
        'lblCurrDistribution
        '
        Me.lblCurrDistribution.AutoSize = True
        Me.lblCurrDistribution.Location = New System.Drawing.Point(6, 11)
        Me.lblCurrDistribution.Name = "lblCurrDistribution"
        Me.lblCurrDistribution.Size = New System.Drawing.Size(126, 13)
        Me.lblCurrDistribution.TabIndex = 0
        Me.lblCurrDistribution.Text = "Current Distribution:"
        '
        'itmslctrCurrDistribution
        '
        Me.itmslctrCurrDistribution.Location = New System.Drawing.Point(120, 3)
        Me.itmslctrCurrDistribution.Name = "itmslctrCurrDistribution"
        Me.itmslctrCurrDistribution.Size = New System.Drawing.Size(226, 30)
        Me.itmslctrCurrDistribution.TabIndex = 1
        '
        'tbctrlDistribution
        '
        Me.tbctrlDistribution.Controls.Add(Me.tbpgDistGeneral)
        Me.tbctrlDistribution.Controls.Add(Me.tbpgDistStandardOrder)
        Me.tbctrlDistribution.Controls.Add(Me.tbpgDistAvailTimePerod)
        Me.tbctrlDistribution.Location = New System.Drawing.Point(3, 39)
        Me.tbctrlDistribution.Name = "tbctrlDistribution"
        Me.tbctrlDistribution.SelectedIndex = 0
        Me.tbctrlDistribution.Size = New System.Drawing.Size(634, 438)
        Me.tbctrlDistribution.TabIndex = 2
        '
        'tbpgDistGeneral
        '
        Me.tbpgDistGeneral.Controls.Add(Me.grpbxDistGenTechnicalPrereq)
        Me.tbpgDistGeneral.Controls.Add(Me.grpbxDistGenCustomOrderProcess)
        Me.tbpgDistGeneral.Controls.Add(Me.grpbxDistGenDistributionLiability)
        Me.tbpgDistGeneral.Controls.Add(Me.grpbxDistGenResourceDesc)
        Me.tbpgDistGeneral.Controls.Add(Me.btnDistGenDistributor)
        Me.tbpgDistGeneral.Controls.Add(Me.txtbxDistGenDistributor)
        Me.tbpgDistGeneral.Controls.Add(Me.lblDistGenDistributor)
        Me.tbpgDistGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tbpgDistGeneral.Name = "tbpgDistGeneral"
        Me.tbpgDistGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgDistGeneral.Size = New System.Drawing.Size(626, 412)
        Me.tbpgDistGeneral.TabIndex = 0
        Me.tbpgDistGeneral.Text = "General"
        Me.tbpgDistGeneral.UseVisualStyleBackColor = True
        '
        'tbpgDistStandardOrder
        '
        Me.tbpgDistStandardOrder.Controls.Add(Me.grpbxStandardOrder)
        Me.tbpgDistStandardOrder.Location = New System.Drawing.Point(4, 22)
        Me.tbpgDistStandardOrder.Name = "tbpgDistStandardOrder"
        Me.tbpgDistStandardOrder.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgDistStandardOrder.Size = New System.Drawing.Size(626, 412)
        Me.tbpgDistStandardOrder.TabIndex = 1
        Me.tbpgDistStandardOrder.Text = "Standard Order Process"
        Me.tbpgDistStandardOrder.UseVisualStyleBackColor = True
        '
        'tbpgDistAvailTimePerod
        '
        Me.tbpgDistAvailTimePerod.Controls.Add(Me.pnlDistMultDateTime)
        Me.tbpgDistAvailTimePerod.Controls.Add(Me.pnlDistRangeDateTime)
        Me.tbpgDistAvailTimePerod.Controls.Add(Me.pnlDistSingDateTime)
        Me.tbpgDistAvailTimePerod.Controls.Add(Me.rdobtnDistMultDateTime)
        Me.tbpgDistAvailTimePerod.Controls.Add(Me.rdobtnDistRangeDateTime)
        Me.tbpgDistAvailTimePerod.Controls.Add(Me.rdobtnDistSingDateTime)
        Me.tbpgDistAvailTimePerod.Location = New System.Drawing.Point(4, 22)
        Me.tbpgDistAvailTimePerod.Name = "tbpgDistAvailTimePerod"
        Me.tbpgDistAvailTimePerod.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgDistAvailTimePerod.Size = New System.Drawing.Size(626, 412)
        Me.tbpgDistAvailTimePerod.TabIndex = 2
        Me.tbpgDistAvailTimePerod.Text = "Available Time Period"
        Me.tbpgDistAvailTimePerod.UseVisualStyleBackColor = True
        '
        'lblDistGenDistributor
        '
        Me.lblDistGenDistributor.AutoSize = True
        Me.lblDistGenDistributor.Location = New System.Drawing.Point(6, 11)
        Me.lblDistGenDistributor.Name = "lblDistGenDistributor"
        Me.lblDistGenDistributor.Size = New System.Drawing.Size(72, 13)
        Me.lblDistGenDistributor.TabIndex = 0
        Me.lblDistGenDistributor.Text = "Distributor:"
        '
        'txtbxDistGenDistributor
        '
        Me.txtbxDistGenDistributor.Location = New System.Drawing.Point(75, 8)
        Me.txtbxDistGenDistributor.Name = "txtbxDistGenDistributor"
        Me.txtbxDistGenDistributor.ReadOnly = True
        Me.txtbxDistGenDistributor.Size = New System.Drawing.Size(440, 20)
        Me.txtbxDistGenDistributor.TabIndex = 1
        '
        'btnDistGenDistributor
        '
        Me.btnDistGenDistributor.Location = New System.Drawing.Point(521, 6)
        Me.btnDistGenDistributor.Name = "btnDistGenDistributor"
        Me.btnDistGenDistributor.Size = New System.Drawing.Size(75, 23)
        Me.btnDistGenDistributor.TabIndex = 2
        Me.btnDistGenDistributor.Text = "Details..."
        Me.btnDistGenDistributor.UseVisualStyleBackColor = True
        '
        'grpbxDistGenResourceDesc
        '
        Me.grpbxDistGenResourceDesc.Controls.Add(Me.txtbxDistGenResourceDesc)
        Me.grpbxDistGenResourceDesc.Location = New System.Drawing.Point(6, 35)
        Me.grpbxDistGenResourceDesc.Name = "grpbxDistGenResourceDesc"
        Me.grpbxDistGenResourceDesc.Size = New System.Drawing.Size(590, 80)
        Me.grpbxDistGenResourceDesc.TabIndex = 3
        Me.grpbxDistGenResourceDesc.TabStop = False
        Me.grpbxDistGenResourceDesc.Text = "Resource Description"
        '
        'txtbxDistGenResourceDesc
        '
        Me.txtbxDistGenResourceDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxDistGenResourceDesc.Location = New System.Drawing.Point(3, 16)
        Me.txtbxDistGenResourceDesc.Multiline = True
        Me.txtbxDistGenResourceDesc.Name = "txtbxDistGenResourceDesc"
        Me.txtbxDistGenResourceDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxDistGenResourceDesc.Size = New System.Drawing.Size(584, 61)
        Me.txtbxDistGenResourceDesc.TabIndex = 0
        '
        'grpbxDistGenDistributionLiability
        '
        Me.grpbxDistGenDistributionLiability.Controls.Add(Me.txtbxDistGenDistributionLiability)
        Me.grpbxDistGenDistributionLiability.Location = New System.Drawing.Point(6, 121)
        Me.grpbxDistGenDistributionLiability.Name = "grpbxDistGenDistributionLiability"
        Me.grpbxDistGenDistributionLiability.Size = New System.Drawing.Size(590, 90)
        Me.grpbxDistGenDistributionLiability.TabIndex = 4
        Me.grpbxDistGenDistributionLiability.TabStop = False
        Me.grpbxDistGenDistributionLiability.Text = "Distribution Liability"
        '
        'txtbxDistGenDistributionLiability
        '
        Me.txtbxDistGenDistributionLiability.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxDistGenDistributionLiability.Location = New System.Drawing.Point(3, 16)
        Me.txtbxDistGenDistributionLiability.Multiline = True
        Me.txtbxDistGenDistributionLiability.Name = "txtbxDistGenDistributionLiability"
        Me.txtbxDistGenDistributionLiability.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxDistGenDistributionLiability.Size = New System.Drawing.Size(584, 71)
        Me.txtbxDistGenDistributionLiability.TabIndex = 0
        '
        'grpbxDistGenCustomOrderProcess
        '
        Me.grpbxDistGenCustomOrderProcess.Controls.Add(Me.txtbxDistGenCustomOrderProcess)
        Me.grpbxDistGenCustomOrderProcess.Location = New System.Drawing.Point(6, 217)
        Me.grpbxDistGenCustomOrderProcess.Name = "grpbxDistGenCustomOrderProcess"
        Me.grpbxDistGenCustomOrderProcess.Size = New System.Drawing.Size(590, 90)
        Me.grpbxDistGenCustomOrderProcess.TabIndex = 5
        Me.grpbxDistGenCustomOrderProcess.TabStop = False
        Me.grpbxDistGenCustomOrderProcess.Text = "Custom Order Process"
        '
        'txtbxDistGenCustomOrderProcess
        '
        Me.txtbxDistGenCustomOrderProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxDistGenCustomOrderProcess.Location = New System.Drawing.Point(3, 16)
        Me.txtbxDistGenCustomOrderProcess.Multiline = True
        Me.txtbxDistGenCustomOrderProcess.Name = "txtbxDistGenCustomOrderProcess"
        Me.txtbxDistGenCustomOrderProcess.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxDistGenCustomOrderProcess.Size = New System.Drawing.Size(584, 71)
        Me.txtbxDistGenCustomOrderProcess.TabIndex = 0
        '
        'grpbxDistGenTechnicalPrereq
        '
        Me.grpbxDistGenTechnicalPrereq.Controls.Add(Me.txtbxDistGenTechnicalPrereq)
        Me.grpbxDistGenTechnicalPrereq.Location = New System.Drawing.Point(6, 313)
        Me.grpbxDistGenTechnicalPrereq.Name = "grpbxDistGenTechnicalPrereq"
        Me.grpbxDistGenTechnicalPrereq.Size = New System.Drawing.Size(590, 90)
        Me.grpbxDistGenTechnicalPrereq.TabIndex = 6
        Me.grpbxDistGenTechnicalPrereq.TabStop = False
        Me.grpbxDistGenTechnicalPrereq.Text = "Technical Prerequisites"
        '
        'txtbxDistGenTechnicalPrereq
        '
        Me.txtbxDistGenTechnicalPrereq.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxDistGenTechnicalPrereq.Location = New System.Drawing.Point(3, 16)
        Me.txtbxDistGenTechnicalPrereq.Multiline = True
        Me.txtbxDistGenTechnicalPrereq.Name = "txtbxDistGenTechnicalPrereq"
        Me.txtbxDistGenTechnicalPrereq.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxDistGenTechnicalPrereq.Size = New System.Drawing.Size(584, 71)
        Me.txtbxDistGenTechnicalPrereq.TabIndex = 0
        '
        'grpbxStandardOrder
        '
        Me.grpbxStandardOrder.Controls.Add(Me.brpbxOrderInstructions)
        Me.grpbxStandardOrder.Controls.Add(Me.txtbxOrderTurnaround)
        Me.grpbxStandardOrder.Controls.Add(Me.lblOrderTurnaround)
        Me.grpbxStandardOrder.Controls.Add(Me.txtbxOrderFees)
        Me.grpbxStandardOrder.Controls.Add(Me.lblOrderFees)
        Me.grpbxStandardOrder.Controls.Add(Me.grpbxDigitalOrder)
        Me.grpbxStandardOrder.Controls.Add(Me.grpbxNonDigitalOrder)
        Me.grpbxStandardOrder.Controls.Add(Me.grpbxOrderType)
        Me.grpbxStandardOrder.Controls.Add(Me.itmslctrCurrOrder)
        Me.grpbxStandardOrder.Controls.Add(Me.lblCurrOrder)
        Me.grpbxStandardOrder.Location = New System.Drawing.Point(6, 6)
        Me.grpbxStandardOrder.Name = "grpbxStandardOrder"
        Me.grpbxStandardOrder.Size = New System.Drawing.Size(590, 398)
        Me.grpbxStandardOrder.TabIndex = 0
        Me.grpbxStandardOrder.TabStop = False
        Me.grpbxStandardOrder.Text = "Standard Order Processes"
        '
        'lblCurrOrder
        '
        Me.lblCurrOrder.AutoSize = True
        Me.lblCurrOrder.Location = New System.Drawing.Point(9, 27)
        Me.lblCurrOrder.Name = "lblCurrOrder"
        Me.lblCurrOrder.Size = New System.Drawing.Size(84, 13)
        Me.lblCurrOrder.TabIndex = 0
        Me.lblCurrOrder.Text = "Current Order:"
        '
        'itmslctrCurrOrder
        '
        Me.itmslctrCurrOrder.Location = New System.Drawing.Point(100, 19)
        Me.itmslctrCurrOrder.Name = "itmslctrCurrOrder"
        Me.itmslctrCurrOrder.Size = New System.Drawing.Size(226, 30)
        Me.itmslctrCurrOrder.TabIndex = 1
        '
        'grpbxOrderType
        '
        Me.grpbxOrderType.Controls.Add(Me.rdobtnOrderDigital)
        Me.grpbxOrderType.Controls.Add(Me.rdobtnOrderNonDigital)
        Me.grpbxOrderType.Location = New System.Drawing.Point(9, 55)
        Me.grpbxOrderType.Name = "grpbxOrderType"
        Me.grpbxOrderType.Size = New System.Drawing.Size(572, 45)
        Me.grpbxOrderType.TabIndex = 2
        Me.grpbxOrderType.TabStop = False
        Me.grpbxOrderType.Text = "Order Type"
        '
        'rdobtnOrderNonDigital
        '
        Me.rdobtnOrderNonDigital.AutoSize = True
        Me.rdobtnOrderNonDigital.Checked = True
        Me.rdobtnOrderNonDigital.Location = New System.Drawing.Point(12, 18)
        Me.rdobtnOrderNonDigital.Name = "rdobtnOrderNonDigital"
        Me.rdobtnOrderNonDigital.Size = New System.Drawing.Size(116, 17)
        Me.rdobtnOrderNonDigital.TabIndex = 0
        Me.rdobtnOrderNonDigital.TabStop = True
        Me.rdobtnOrderNonDigital.Text = "Non-digital form"
        Me.rdobtnOrderNonDigital.UseVisualStyleBackColor = True
        '
        'rdobtnOrderDigital
        '
        Me.rdobtnOrderDigital.AutoSize = True
        Me.rdobtnOrderDigital.Location = New System.Drawing.Point(200, 18)
        Me.rdobtnOrderDigital.Name = "rdobtnOrderDigital"
        Me.rdobtnOrderDigital.Size = New System.Drawing.Size(92, 17)
        Me.rdobtnOrderDigital.TabIndex = 1
        Me.rdobtnOrderDigital.TabStop = True
        Me.rdobtnOrderDigital.Text = "Digital form"
        Me.rdobtnOrderDigital.UseVisualStyleBackColor = True
        '
        'grpbxNonDigitalOrder
        '
        Me.grpbxNonDigitalOrder.Controls.Add(Me.txtbxNonDigital)
        Me.grpbxNonDigitalOrder.Location = New System.Drawing.Point(9, 106)
        Me.grpbxNonDigitalOrder.Name = "grpbxNonDigitalOrder"
        Me.grpbxNonDigitalOrder.Size = New System.Drawing.Size(572, 90)
        Me.grpbxNonDigitalOrder.TabIndex = 3
        Me.grpbxNonDigitalOrder.TabStop = False
        Me.grpbxNonDigitalOrder.Text = "Non-digital Form"
        '
        'txtbxNonDigital
        '
        Me.txtbxNonDigital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxNonDigital.Location = New System.Drawing.Point(3, 16)
        Me.txtbxNonDigital.Multiline = True
        Me.txtbxNonDigital.Name = "txtbxNonDigital"
        Me.txtbxNonDigital.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxNonDigital.Size = New System.Drawing.Size(566, 71)
        Me.txtbxNonDigital.TabIndex = 0
        '
        'grpbxDigitalOrder
        '
        Me.grpbxDigitalOrder.Controls.Add(Me.btnDigitalOrderDetails)
        Me.grpbxDigitalOrder.Controls.Add(Me.lblDigitalCount)
        Me.grpbxDigitalOrder.Controls.Add(Me.lblDigitalOrdersDialog)
        Me.grpbxDigitalOrder.Location = New System.Drawing.Point(9, 106)
        Me.grpbxDigitalOrder.Name = "grpbxDigitalOrder"
        Me.grpbxDigitalOrder.Size = New System.Drawing.Size(572, 90)
        Me.grpbxDigitalOrder.TabIndex = 4
        Me.grpbxDigitalOrder.TabStop = False
        Me.grpbxDigitalOrder.Text = "Digital Forms"
        Me.grpbxDigitalOrder.Visible = False
        '
        'lblDigitalOrdersDialog
        '
        Me.lblDigitalOrdersDialog.AutoSize = True
        Me.lblDigitalOrdersDialog.Location = New System.Drawing.Point(9, 26)
        Me.lblDigitalOrdersDialog.Name = "lblDigitalOrdersDialog"
        Me.lblDigitalOrdersDialog.Size = New System.Drawing.Size(366, 13)
        Me.lblDigitalOrdersDialog.TabIndex = 0
        Me.lblDigitalOrdersDialog.Text = "The digital forms of the data are edited in their own dialog."
        '
        'lblDigitalCount
        '
        Me.lblDigitalCount.AutoSize = True
        Me.lblDigitalCount.Location = New System.Drawing.Point(9, 55)
        Me.lblDigitalCount.Name = "lblDigitalCount"
        Me.lblDigitalCount.Size = New System.Drawing.Size(60, 13)
        Me.lblDigitalCount.TabIndex = 1
        Me.lblDigitalCount.Text = "(0 orders)"
        '
        'btnDigitalOrderDetails
        '
        Me.btnDigitalOrderDetails.Location = New System.Drawing.Point(488, 50)
        Me.btnDigitalOrderDetails.Name = "btnDigitalOrderDetails"
        Me.btnDigitalOrderDetails.Size = New System.Drawing.Size(75, 23)
        Me.btnDigitalOrderDetails.TabIndex = 2
        Me.btnDigitalOrderDetails.Text = "Details..."
        Me.btnDigitalOrderDetails.UseVisualStyleBackColor = True
        '
        'lblOrderFees
        '
        Me.lblOrderFees.AutoSize = True
        Me.lblOrderFees.Location = New System.Drawing.Point(9, 209)
        Me.lblOrderFees.Name = "lblOrderFees"
        Me.lblOrderFees.Size = New System.Drawing.Size(30, 13)
        Me.lblOrderFees.TabIndex = 5
        Me.lblOrderFees.Text = "Fees:"
        '
        'txtbxOrderFees
        '
        Me.txtbxOrderFees.Location = New System.Drawing.Point(100, 206)
        Me.txtbxOrderFees.Name = "txtbxOrderFees"
        Me.txtbxOrderFees.Size = New System.Drawing.Size(481, 20)
        Me.txtbxOrderFees.TabIndex = 6
        '
        'lblOrderTurnaround
        '
        Me.lblOrderTurnaround.AutoSize = True
        Me.lblOrderTurnaround.Location = New System.Drawing.Point(9, 235)
        Me.lblOrderTurnaround.Name = "lblOrderTurnaround"
        Me.lblOrderTurnaround.Size = New System.Drawing.Size(66, 13)
        Me.lblOrderTurnaround.TabIndex = 7
        Me.lblOrderTurnaround.Text = "Turnaround:"
        '
        'txtbxOrderTurnaround
        '
        Me.txtbxOrderTurnaround.Location = New System.Drawing.Point(100, 232)
        Me.txtbxOrderTurnaround.Name = "txtbxOrderTurnaround"
        Me.txtbxOrderTurnaround.Size = New System.Drawing.Size(481, 20)
        Me.txtbxOrderTurnaround.TabIndex = 8
        '
        'brpbxOrderInstructions
        '
        Me.brpbxOrderInstructions.Controls.Add(Me.txtbxOrderInstructions)
        Me.brpbxOrderInstructions.Location = New System.Drawing.Point(9, 260)
        Me.brpbxOrderInstructions.Name = "brpbxOrderInstructions"
        Me.brpbxOrderInstructions.Size = New System.Drawing.Size(572, 129)
        Me.brpbxOrderInstructions.TabIndex = 9
        Me.brpbxOrderInstructions.TabStop = False
        Me.brpbxOrderInstructions.Text = "Ordering Instructions"
        '
        'txtbxOrderInstructions
        '
        Me.txtbxOrderInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxOrderInstructions.Location = New System.Drawing.Point(3, 16)
        Me.txtbxOrderInstructions.Multiline = True
        Me.txtbxOrderInstructions.Name = "txtbxOrderInstructions"
        Me.txtbxOrderInstructions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxOrderInstructions.Size = New System.Drawing.Size(566, 110)
        Me.txtbxOrderInstructions.TabIndex = 0
        '
        'rdobtnDistSingDateTime
        '
        Me.rdobtnDistSingDateTime.AutoSize = True
        Me.rdobtnDistSingDateTime.Checked = True
        Me.rdobtnDistSingDateTime.Location = New System.Drawing.Point(9, 9)
        Me.rdobtnDistSingDateTime.Name = "rdobtnDistSingDateTime"
        Me.rdobtnDistSingDateTime.Size = New System.Drawing.Size(116, 17)
        Me.rdobtnDistSingDateTime.TabIndex = 0
        Me.rdobtnDistSingDateTime.TabStop = True
        Me.rdobtnDistSingDateTime.Text = "Single Date/Time"
        Me.rdobtnDistSingDateTime.UseVisualStyleBackColor = True
        '
        'rdobtnDistRangeDateTime
        '
        Me.rdobtnDistRangeDateTime.AutoSize = True
        Me.rdobtnDistRangeDateTime.Location = New System.Drawing.Point(180, 9)
        Me.rdobtnDistRangeDateTime.Name = "rdobtnDistRangeDateTime"
        Me.rdobtnDistRangeDateTime.Size = New System.Drawing.Size(140, 17)
        Me.rdobtnDistRangeDateTime.TabIndex = 1
        Me.rdobtnDistRangeDateTime.TabStop = True
        Me.rdobtnDistRangeDateTime.Text = "Range of Dates/Times"
        Me.rdobtnDistRangeDateTime.UseVisualStyleBackColor = True
        '
        'rdobtnDistMultDateTime
        '
        Me.rdobtnDistMultDateTime.AutoSize = True
        Me.rdobtnDistMultDateTime.Location = New System.Drawing.Point(380, 9)
        Me.rdobtnDistMultDateTime.Name = "rdobtnDistMultDateTime"
        Me.rdobtnDistMultDateTime.Size = New System.Drawing.Size(140, 17)
        Me.rdobtnDistMultDateTime.TabIndex = 2
        Me.rdobtnDistMultDateTime.TabStop = True
        Me.rdobtnDistMultDateTime.Text = "Multiple Dates/Times"
        Me.rdobtnDistMultDateTime.UseVisualStyleBackColor = True
        '
        'pnlDistSingDateTime
        '
        Me.pnlDistSingDateTime.Controls.Add(Me.cmbxSingDistTime)
        Me.pnlDistSingDateTime.Controls.Add(Me.lblSingDistTime)
        Me.pnlDistSingDateTime.Controls.Add(Me.cmbxSingDistDate)
        Me.pnlDistSingDateTime.Controls.Add(Me.lblSingDistDate)
        Me.pnlDistSingDateTime.Location = New System.Drawing.Point(6, 38)
        Me.pnlDistSingDateTime.Name = "pnlDistSingDateTime"
        Me.pnlDistSingDateTime.Size = New System.Drawing.Size(590, 70)
        Me.pnlDistSingDateTime.TabIndex = 3
        '
        'lblSingDistDate
        '
        Me.lblSingDistDate.AutoSize = True
        Me.lblSingDistDate.Location = New System.Drawing.Point(3, 9)
        Me.lblSingDistDate.Name = "lblSingDistDate"
        Me.lblSingDistDate.Size = New System.Drawing.Size(84, 13)
        Me.lblSingDistDate.TabIndex = 0
        Me.lblSingDistDate.Text = "Calendar Date:"
        '
        'cmbxSingDistDate
        '
        Me.cmbxSingDistDate.FormattingEnabled = True
        Me.cmbxSingDistDate.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxSingDistDate.Location = New System.Drawing.Point(100, 6)
        Me.cmbxSingDistDate.Name = "cmbxSingDistDate"
        Me.cmbxSingDistDate.Size = New System.Drawing.Size(150, 21)
        Me.cmbxSingDistDate.TabIndex = 1
        '
        'lblSingDistTime
        '
        Me.lblSingDistTime.AutoSize = True
        Me.lblSingDistTime.Location = New System.Drawing.Point(3, 36)
        Me.lblSingDistTime.Name = "lblSingDistTime"
        Me.lblSingDistTime.Size = New System.Drawing.Size(72, 13)
        Me.lblSingDistTime.TabIndex = 2
        Me.lblSingDistTime.Text = "Time of Day:"
        '
        'cmbxSingDistTime
        '
        Me.cmbxSingDistTime.FormattingEnabled = True
        Me.cmbxSingDistTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxSingDistTime.Location = New System.Drawing.Point(100, 33)
        Me.cmbxSingDistTime.Name = "cmbxSingDistTime"
        Me.cmbxSingDistTime.Size = New System.Drawing.Size(150, 21)
        Me.cmbxSingDistTime.TabIndex = 3
        '
        'pnlDistRangeDateTime
        '
        Me.pnlDistRangeDateTime.Controls.Add(Me.cmbxStopDistTime)
        Me.pnlDistRangeDateTime.Controls.Add(Me.lblStopDistTime)
        Me.pnlDistRangeDateTime.Controls.Add(Me.cmbxStopDistDate)
        Me.pnlDistRangeDateTime.Controls.Add(Me.lblStopDistDate)
        Me.pnlDistRangeDateTime.Controls.Add(Me.cmbxStartDistTime)
        Me.pnlDistRangeDateTime.Controls.Add(Me.lblStartDistTime)
        Me.pnlDistRangeDateTime.Controls.Add(Me.cmbxStartDistDate)
        Me.pnlDistRangeDateTime.Controls.Add(Me.lblStartDistDate)
        Me.pnlDistRangeDateTime.Location = New System.Drawing.Point(6, 38)
        Me.pnlDistRangeDateTime.Name = "pnlDistRangeDateTime"
        Me.pnlDistRangeDateTime.Size = New System.Drawing.Size(590, 70)
        Me.pnlDistRangeDateTime.TabIndex = 4
        Me.pnlDistRangeDateTime.Visible = False
        '
        'lblStartDistDate
        '
        Me.lblStartDistDate.AutoSize = True
        Me.lblStartDistDate.Location = New System.Drawing.Point(3, 9)
        Me.lblStartDistDate.Name = "lblStartDistDate"
        Me.lblStartDistDate.Size = New System.Drawing.Size(90, 13)
        Me.lblStartDistDate.TabIndex = 0
        Me.lblStartDistDate.Text = "Beginning Date:"
        '
        'cmbxStartDistDate
        '
        Me.cmbxStartDistDate.FormattingEnabled = True
        Me.cmbxStartDistDate.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxStartDistDate.Location = New System.Drawing.Point(100, 6)
        Me.cmbxStartDistDate.Name = "cmbxStartDistDate"
        Me.cmbxStartDistDate.Size = New System.Drawing.Size(150, 21)
        Me.cmbxStartDistDate.TabIndex = 1
        '
        'lblStartDistTime
        '
        Me.lblStartDistTime.AutoSize = True
        Me.lblStartDistTime.Location = New System.Drawing.Point(3, 36)
        Me.lblStartDistTime.Name = "lblStartDistTime"
        Me.lblStartDistTime.Size = New System.Drawing.Size(90, 13)
        Me.lblStartDistTime.TabIndex = 2
        Me.lblStartDistTime.Text = "Beginning Time:"
        '
        'cmbxStartDistTime
        '
        Me.cmbxStartDistTime.FormattingEnabled = True
        Me.cmbxStartDistTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxStartDistTime.Location = New System.Drawing.Point(100, 33)
        Me.cmbxStartDistTime.Name = "cmbxStartDistTime"
        Me.cmbxStartDistTime.Size = New System.Drawing.Size(150, 21)
        Me.cmbxStartDistTime.TabIndex = 3
        '
        'lblStopDistDate
        '
        Me.lblStopDistDate.AutoSize = True
        Me.lblStopDistDate.Location = New System.Drawing.Point(290, 9)
        Me.lblStopDistDate.Name = "lblStopDistDate"
        Me.lblStopDistDate.Size = New System.Drawing.Size(72, 13)
        Me.lblStopDistDate.TabIndex = 4
        Me.lblStopDistDate.Text = "Ending Date:"
        '
        'cmbxStopDistDate
        '
        Me.cmbxStopDistDate.FormattingEnabled = True
        Me.cmbxStopDistDate.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxStopDistDate.Location = New System.Drawing.Point(380, 6)
        Me.cmbxStopDistDate.Name = "cmbxStopDistDate"
        Me.cmbxStopDistDate.Size = New System.Drawing.Size(150, 21)
        Me.cmbxStopDistDate.TabIndex = 5
        '
        'lblStopDistTime
        '
        Me.lblStopDistTime.AutoSize = True
        Me.lblStopDistTime.Location = New System.Drawing.Point(290, 36)
        Me.lblStopDistTime.Name = "lblStopDistTime"
        Me.lblStopDistTime.Size = New System.Drawing.Size(72, 13)
        Me.lblStopDistTime.TabIndex = 6
        Me.lblStopDistTime.Text = "Ending Time:"
        '
        'cmbxStopDistTime
        '
        Me.cmbxStopDistTime.FormattingEnabled = True
        Me.cmbxStopDistTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxStopDistTime.Location = New System.Drawing.Point(380, 33)
        Me.cmbxStopDistTime.Name = "cmbxStopDistTime"
        Me.cmbxStopDistTime.Size = New System.Drawing.Size(150, 21)
        Me.cmbxStopDistTime.TabIndex = 7
        '
        'pnlDistMultDateTime
        '
        Me.pnlDistMultDateTime.Controls.Add(Me.cmbxMultDistTime)
        Me.pnlDistMultDateTime.Controls.Add(Me.lblMultDistTime)
        Me.pnlDistMultDateTime.Controls.Add(Me.cmbxMultDistDate)
        Me.pnlDistMultDateTime.Controls.Add(Me.lblMultDistDate)
        Me.pnlDistMultDateTime.Controls.Add(Me.itmslctrCurrDistDateTime)
        Me.pnlDistMultDateTime.Controls.Add(Me.lblCurrDistDateTime)
        Me.pnlDistMultDateTime.Location = New System.Drawing.Point(6, 38)
        Me.pnlDistMultDateTime.Name = "pnlDistMultDateTime"
        Me.pnlDistMultDateTime.Size = New System.Drawing.Size(590, 100)
        Me.pnlDistMultDateTime.TabIndex = 5
        Me.pnlDistMultDateTime.Visible = False
        '
        'lblCurrDistDateTime
        '
        Me.lblCurrDistDateTime.AutoSize = True
        Me.lblCurrDistDateTime.Location = New System.Drawing.Point(3, 11)
        Me.lblCurrDistDateTime.Name = "lblCurrDistDateTime"
        Me.lblCurrDistDateTime.Size = New System.Drawing.Size(108, 13)
        Me.lblCurrDistDateTime.TabIndex = 0
        Me.lblCurrDistDateTime.Text = "Current Date/Time:"
        '
        'itmslctrCurrDistDateTime
        '
        Me.itmslctrCurrDistDateTime.Location = New System.Drawing.Point(110, 3)
        Me.itmslctrCurrDistDateTime.Name = "itmslctrCurrDistDateTime"
        Me.itmslctrCurrDistDateTime.Size = New System.Drawing.Size(226, 30)
        Me.itmslctrCurrDistDateTime.TabIndex = 1
        '
        'lblMultDistDate
        '
        Me.lblMultDistDate.AutoSize = True
        Me.lblMultDistDate.Location = New System.Drawing.Point(3, 45)
        Me.lblMultDistDate.Name = "lblMultDistDate"
        Me.lblMultDistDate.Size = New System.Drawing.Size(84, 13)
        Me.lblMultDistDate.TabIndex = 2
        Me.lblMultDistDate.Text = "Calendar Date:"
        '
        'cmbxMultDistDate
        '
        Me.cmbxMultDistDate.FormattingEnabled = True
        Me.cmbxMultDistDate.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxMultDistDate.Location = New System.Drawing.Point(100, 42)
        Me.cmbxMultDistDate.Name = "cmbxMultDistDate"
        Me.cmbxMultDistDate.Size = New System.Drawing.Size(150, 21)
        Me.cmbxMultDistDate.TabIndex = 3
        '
        'lblMultDistTime
        '
        Me.lblMultDistTime.AutoSize = True
        Me.lblMultDistTime.Location = New System.Drawing.Point(3, 72)
        Me.lblMultDistTime.Name = "lblMultDistTime"
        Me.lblMultDistTime.Size = New System.Drawing.Size(72, 13)
        Me.lblMultDistTime.TabIndex = 4
        Me.lblMultDistTime.Text = "Time of Day:"
        '
        'cmbxMultDistTime
        '
        Me.cmbxMultDistTime.FormattingEnabled = True
        Me.cmbxMultDistTime.Items.AddRange(New Object() {"Unknown"})
        Me.cmbxMultDistTime.Location = New System.Drawing.Point(100, 69)
        Me.cmbxMultDistTime.Name = "cmbxMultDistTime"
        Me.cmbxMultDistTime.Size = New System.Drawing.Size(150, 21)
        Me.cmbxMultDistTime.TabIndex = 5
        '
        'lblMetadataDate
        '
        Me.lblMetadataDate.AutoSize = True
        Me.lblMetadataDate.Location = New System.Drawing.Point(6, 9)
        Me.lblMetadataDate.Name = "lblMetadataDate"
        Me.lblMetadataDate.Size = New System.Drawing.Size(84, 13)
        Me.lblMetadataDate.TabIndex = 0
        Me.lblMetadataDate.Text = "Metadata Date:"
        '
        'txtbxMetadataDate
        '
        Me.txtbxMetadataDate.Location = New System.Drawing.Point(120, 6)
        Me.txtbxMetadataDate.Name = "txtbxMetadataDate"
        Me.txtbxMetadataDate.Size = New System.Drawing.Size(120, 20)
        Me.txtbxMetadataDate.TabIndex = 1
        '
        'lblMetadataReviewDate
        '
        Me.lblMetadataReviewDate.AutoSize = True
        Me.lblMetadataReviewDate.Location = New System.Drawing.Point(270, 9)
        Me.lblMetadataReviewDate.Name = "lblMetadataReviewDate"
        Me.lblMetadataReviewDate.Size = New System.Drawing.Size(72, 13)
        Me.lblMetadataReviewDate.TabIndex = 2
        Me.lblMetadataReviewDate.Text = "Review Date:"
        '
        'txtbxMetadataReviewDate
        '
        Me.txtbxMetadataReviewDate.Location = New System.Drawing.Point(380, 6)
        Me.txtbxMetadataReviewDate.Name = "txtbxMetadataReviewDate"
        Me.txtbxMetadataReviewDate.Size = New System.Drawing.Size(120, 20)
        Me.txtbxMetadataReviewDate.TabIndex = 3
        '
        'lblMetadataFutureReviewDate
        '
        Me.lblMetadataFutureReviewDate.AutoSize = True
        Me.lblMetadataFutureReviewDate.Location = New System.Drawing.Point(6, 35)
        Me.lblMetadataFutureReviewDate.Name = "lblMetadataFutureReviewDate"
        Me.lblMetadataFutureReviewDate.Size = New System.Drawing.Size(114, 13)
        Me.lblMetadataFutureReviewDate.TabIndex = 4
        Me.lblMetadataFutureReviewDate.Text = "Future Review Date:"
        '
        'txtbxMetadataFutureReviewDate
        '
        Me.txtbxMetadataFutureReviewDate.Location = New System.Drawing.Point(120, 32)
        Me.txtbxMetadataFutureReviewDate.Name = "txtbxMetadataFutureReviewDate"
        Me.txtbxMetadataFutureReviewDate.Size = New System.Drawing.Size(120, 20)
        Me.txtbxMetadataFutureReviewDate.TabIndex = 5
        '
        'lblMetadataTimeConvention
        '
        Me.lblMetadataTimeConvention.AutoSize = True
        Me.lblMetadataTimeConvention.Location = New System.Drawing.Point(270, 35)
        Me.lblMetadataTimeConvention.Name = "lblMetadataTimeConvention"
        Me.lblMetadataTimeConvention.Size = New System.Drawing.Size(96, 13)
        Me.lblMetadataTimeConvention.TabIndex = 6
        Me.lblMetadataTimeConvention.Text = "Time Convention:"
        '
        'cmbxMetadataTimeConvention
        '
        Me.cmbxMetadataTimeConvention.FormattingEnabled = True
        Me.cmbxMetadataTimeConvention.Items.AddRange(New Object() {"local time", "local time with time differential factor", "universal time"})
        Me.cmbxMetadataTimeConvention.Location = New System.Drawing.Point(380, 32)
        Me.cmbxMetadataTimeConvention.Name = "cmbxMetadataTimeConvention"
        Me.cmbxMetadataTimeConvention.Size = New System.Drawing.Size(220, 21)
        Me.cmbxMetadataTimeConvention.TabIndex = 7
        '
        'lblMetadataStandardName
        '
        Me.lblMetadataStandardName.AutoSize = True
        Me.lblMetadataStandardName.Location = New System.Drawing.Point(6, 62)
        Me.lblMetadataStandardName.Name = "lblMetadataStandardName"
        Me.lblMetadataStandardName.Size = New System.Drawing.Size(84, 13)
        Me.lblMetadataStandardName.TabIndex = 8
        Me.lblMetadataStandardName.Text = "Standard Name:"
        '
        'cmbxMetadataStandardName
        '
        Me.cmbxMetadataStandardName.FormattingEnabled = True
        Me.cmbxMetadataStandardName.Items.AddRange(New Object() {"FGDC Content Standard for Digital Geospatial Metadata"})
        Me.cmbxMetadataStandardName.Location = New System.Drawing.Point(120, 59)
        Me.cmbxMetadataStandardName.Name = "cmbxMetadataStandardName"
        Me.cmbxMetadataStandardName.Size = New System.Drawing.Size(480, 21)
        Me.cmbxMetadataStandardName.TabIndex = 9
        '
        'lblMetadataStandardVersion
        '
        Me.lblMetadataStandardVersion.AutoSize = True
        Me.lblMetadataStandardVersion.Location = New System.Drawing.Point(6, 89)
        Me.lblMetadataStandardVersion.Name = "lblMetadataStandardVersion"
        Me.lblMetadataStandardVersion.Size = New System.Drawing.Size(102, 13)
        Me.lblMetadataStandardVersion.TabIndex = 10
        Me.lblMetadataStandardVersion.Text = "Standard Version:"
        '
        'txtbxMetadataStandardVersion
        '
        Me.txtbxMetadataStandardVersion.Location = New System.Drawing.Point(120, 86)
        Me.txtbxMetadataStandardVersion.Name = "txtbxMetadataStandardVersion"
        Me.txtbxMetadataStandardVersion.Size = New System.Drawing.Size(200, 20)
        Me.txtbxMetadataStandardVersion.TabIndex = 11
        '
        'lblContact
        '
        Me.lblContact.AutoSize = True
        Me.lblContact.Location = New System.Drawing.Point(6, 115)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(48, 13)
        Me.lblContact.TabIndex = 12
        Me.lblContact.Text = "Contact:"
        '
        'txtbxMetadataContact
        '
        Me.txtbxMetadataContact.Location = New System.Drawing.Point(120, 112)
        Me.txtbxMetadataContact.Name = "txtbxMetadataContact"
        Me.txtbxMetadataContact.ReadOnly = True
        Me.txtbxMetadataContact.Size = New System.Drawing.Size(399, 20)
        Me.txtbxMetadataContact.TabIndex = 13
        '
        'btnMetadataContact
        '
        Me.btnMetadataContact.Location = New System.Drawing.Point(525, 110)
        Me.btnMetadataContact.Name = "btnMetadataContact"
        Me.btnMetadataContact.Size = New System.Drawing.Size(75, 23)
        Me.btnMetadataContact.TabIndex = 14
        Me.btnMetadataContact.Text = "Details..."
        Me.btnMetadataContact.UseVisualStyleBackColor = True
        '
        'grpbxMetadataAccessConstraints
        '
        Me.grpbxMetadataAccessConstraints.Controls.Add(Me.txtbxMetadataAccessConstraints)
        Me.grpbxMetadataAccessConstraints.Location = New System.Drawing.Point(3, 139)
        Me.grpbxMetadataAccessConstraints.Name = "grpbxMetadataAccessConstraints"
        Me.grpbxMetadataAccessConstraints.Size = New System.Drawing.Size(600, 75)
        Me.grpbxMetadataAccessConstraints.TabIndex = 15
        Me.grpbxMetadataAccessConstraints.TabStop = False
        Me.grpbxMetadataAccessConstraints.Text = "Access Constraints"
        '
        'txtbxMetadataAccessConstraints
        '
        Me.txtbxMetadataAccessConstraints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxMetadataAccessConstraints.Location = New System.Drawing.Point(3, 16)
        Me.txtbxMetadataAccessConstraints.Multiline = True
        Me.txtbxMetadataAccessConstraints.Name = "txtbxMetadataAccessConstraints"
        Me.txtbxMetadataAccessConstraints.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxMetadataAccessConstraints.Size = New System.Drawing.Size(594, 56)
        Me.txtbxMetadataAccessConstraints.TabIndex = 0
        '
        'grpbxMetadataUseConstraints
        '
        Me.grpbxMetadataUseConstraints.Controls.Add(Me.txtbxMetadataUseConstraints)
        Me.grpbxMetadataUseConstraints.Location = New System.Drawing.Point(3, 220)
        Me.grpbxMetadataUseConstraints.Name = "grpbxMetadataUseConstraints"
        Me.grpbxMetadataUseConstraints.Size = New System.Drawing.Size(600, 75)
        Me.grpbxMetadataUseConstraints.TabIndex = 16
        Me.grpbxMetadataUseConstraints.TabStop = False
        Me.grpbxMetadataUseConstraints.Text = "Use Constraints"
        '
        'txtbxMetadataUseConstraints
        '
        Me.txtbxMetadataUseConstraints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxMetadataUseConstraints.Location = New System.Drawing.Point(3, 16)
        Me.txtbxMetadataUseConstraints.Multiline = True
        Me.txtbxMetadataUseConstraints.Name = "txtbxMetadataUseConstraints"
        Me.txtbxMetadataUseConstraints.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxMetadataUseConstraints.Size = New System.Drawing.Size(594, 56)
        Me.txtbxMetadataUseConstraints.TabIndex = 0
        '
        'grpbxMetadataSecurity
        '
        Me.grpbxMetadataSecurity.Controls.Add(Me.grpbxMetadataSecurityHandlingInformation)
        Me.grpbxMetadataSecurity.Controls.Add(Me.cmbxMetadataSecClassification)
        Me.grpbxMetadataSecurity.Controls.Add(Me.lblMetadataSecClassification)
        Me.grpbxMetadataSecurity.Controls.Add(Me.txtbxMetadataSecClassificationSystem)
        Me.grpbxMetadataSecurity.Controls.Add(Me.lblMetadataSecClassificationSystem)
        Me.grpbxMetadataSecurity.Location = New System.Drawing.Point(3, 301)
        Me.grpbxMetadataSecurity.Name = "grpbxMetadataSecurity"
        Me.grpbxMetadataSecurity.Size = New System.Drawing.Size(600, 170)
        Me.grpbxMetadataSecurity.TabIndex = 17
        Me.grpbxMetadataSecurity.TabStop = False
        Me.grpbxMetadataSecurity.Text = "Security"
        '
        'lblMetadataSecClassificationSystem
        '
        Me.lblMetadataSecClassificationSystem.AutoSize = True
        Me.lblMetadataSecClassificationSystem.Location = New System.Drawing.Point(6, 22)
        Me.lblMetadataSecClassificationSystem.Name = "lblMetadataSecClassificationSystem"
        Me.lblMetadataSecClassificationSystem.Size = New System.Drawing.Size(132, 13)
        Me.lblMetadataSecClassificationSystem.TabIndex = 0
        Me.lblMetadataSecClassificationSystem.Text = "Classification System:"
        '
        'txtbxMetadataSecClassificationSystem
        '
        Me.txtbxMetadataSecClassificationSystem.Location = New System.Drawing.Point(130, 19)
        Me.txtbxMetadataSecClassificationSystem.Name = "txtbxMetadataSecClassificationSystem"
        Me.txtbxMetadataSecClassificationSystem.Size = New System.Drawing.Size(180, 20)
        Me.txtbxMetadataSecClassificationSystem.TabIndex = 1
        '
        'lblMetadataSecClassification
        '
        Me.lblMetadataSecClassification.AutoSize = True
        Me.lblMetadataSecClassification.Location = New System.Drawing.Point(330, 22)
        Me.lblMetadataSecClassification.Name = "lblMetadataSecClassification"
        Me.lblMetadataSecClassification.Size = New System.Drawing.Size(90, 13)
        Me.lblMetadataSecClassification.TabIndex = 2
        Me.lblMetadataSecClassification.Text = "Classification:"
        '
        'cmbxMetadataSecClassification
        '
        Me.cmbxMetadataSecClassification.FormattingEnabled = True
        Me.cmbxMetadataSecClassification.Items.AddRange(New Object() {"Top secret", "Secret", "Confidential", "Restricted", "Unclassified", "Sensitive"})
        Me.cmbxMetadataSecClassification.Location = New System.Drawing.Point(420, 19)
        Me.cmbxMetadataSecClassification.Name = "cmbxMetadataSecClassification"
        Me.cmbxMetadataSecClassification.Size = New System.Drawing.Size(170, 21)
        Me.cmbxMetadataSecClassification.TabIndex = 3
        '
        'grpbxMetadataSecurityHandlingInformation
        '
        Me.grpbxMetadataSecurityHandlingInformation.Controls.Add(Me.txtbxMetadataSecurityHandlingInformation)
        Me.grpbxMetadataSecurityHandlingInformation.Location = New System.Drawing.Point(6, 46)
        Me.grpbxMetadataSecurityHandlingInformation.Name = "grpbxMetadataSecurityHandlingInformation"
        Me.grpbxMetadataSecurityHandlingInformation.Size = New System.Drawing.Size(588, 116)
        Me.grpbxMetadataSecurityHandlingInformation.TabIndex = 4
        Me.grpbxMetadataSecurityHandlingInformation.TabStop = False
        Me.grpbxMetadataSecurityHandlingInformation.Text = "Handling Description"
        '
        'txtbxMetadataSecurityHandlingInformation
        '
        Me.txtbxMetadataSecurityHandlingInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxMetadataSecurityHandlingInformation.Location = New System.Drawing.Point(3, 16)
        Me.txtbxMetadataSecurityHandlingInformation.Multiline = True
        Me.txtbxMetadataSecurityHandlingInformation.Name = "txtbxMetadataSecurityHandlingInformation"
        Me.txtbxMetadataSecurityHandlingInformation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxMetadataSecurityHandlingInformation.Size = New System.Drawing.Size(582, 97)
        Me.txtbxMetadataSecurityHandlingInformation.TabIndex = 0
        '
        'grpbxMetadataExtension
        '
        Me.grpbxMetadataExtension.Controls.Add(Me.grpbxOnlineLinkages)
        Me.grpbxMetadataExtension.Controls.Add(Me.txtbxProfileName)
        Me.grpbxMetadataExtension.Controls.Add(Me.lblProfileName)
        Me.grpbxMetadataExtension.Controls.Add(Me.itmslctrCurrMetadataExtension)
        Me.grpbxMetadataExtension.Controls.Add(Me.lblCurrMetadataExtension)
        Me.grpbxMetadataExtension.Location = New System.Drawing.Point(3, 3)
        Me.grpbxMetadataExtension.Name = "grpbxMetadataExtension"
        Me.grpbxMetadataExtension.Size = New System.Drawing.Size(600, 190)
        Me.grpbxMetadataExtension.TabIndex = 0
        Me.grpbxMetadataExtension.TabStop = False
        Me.grpbxMetadataExtension.Text = "Metadata Extensions"
        '
        'lblCurrMetadataExtension
        '
        Me.lblCurrMetadataExtension.AutoSize = True
        Me.lblCurrMetadataExtension.Location = New System.Drawing.Point(6, 27)
        Me.lblCurrMetadataExtension.Name = "lblCurrMetadataExtension"
        Me.lblCurrMetadataExtension.Size = New System.Drawing.Size(108, 13)
        Me.lblCurrMetadataExtension.TabIndex = 0
        Me.lblCurrMetadataExtension.Text = "Current Extension:"
        '
        'itmslctrCurrMetadataExtension
        '
        Me.itmslctrCurrMetadataExtension.Location = New System.Drawing.Point(110, 19)
        Me.itmslctrCurrMetadataExtension.Name = "itmslctrCurrMetadataExtension"
        Me.itmslctrCurrMetadataExtension.Size = New System.Drawing.Size(226, 30)
        Me.itmslctrCurrMetadataExtension.TabIndex = 1
        '
        'lblProfileName
        '
        Me.lblProfileName.AutoSize = True
        Me.lblProfileName.Location = New System.Drawing.Point(6, 58)
        Me.lblProfileName.Name = "lblProfileName"
        Me.lblProfileName.Size = New System.Drawing.Size(78, 13)
        Me.lblProfileName.TabIndex = 2
        Me.lblProfileName.Text = "Profile Name:"
        '
        'txtbxProfileName
        '
        Me.txtbxProfileName.Location = New System.Drawing.Point(110, 55)
        Me.txtbxProfileName.Name = "txtbxProfileName"
        Me.txtbxProfileName.Size = New System.Drawing.Size(478, 20)
        Me.txtbxProfileName.TabIndex = 3
        '
        'grpbxOnlineLinkages
        '
        Me.grpbxOnlineLinkages.Controls.Add(Me.txtbxCurrLinkage)
        Me.grpbxOnlineLinkages.Controls.Add(Me.itmslctrCurrLinkage)
        Me.grpbxOnlineLinkages.Controls.Add(Me.lblCurrLinkage)
        Me.grpbxOnlineLinkages.Location = New System.Drawing.Point(6, 81)
        Me.grpbxOnlineLinkages.Name = "grpbxOnlineLinkages"
        Me.grpbxOnlineLinkages.Size = New System.Drawing.Size(588, 100)
        Me.grpbxOnlineLinkages.TabIndex = 4
        Me.grpbxOnlineLinkages.TabStop = False
        Me.grpbxOnlineLinkages.Text = "Online Linkages"
        '
        'lblCurrLinkage
        '
        Me.lblCurrLinkage.AutoSize = True
        Me.lblCurrLinkage.Location = New System.Drawing.Point(6, 24)
        Me.lblCurrLinkage.Name = "lblCurrLinkage"
        Me.lblCurrLinkage.Size = New System.Drawing.Size(96, 13)
        Me.lblCurrLinkage.TabIndex = 0
        Me.lblCurrLinkage.Text = "Current Linkage:"
        '
        'itmslctrCurrLinkage
        '
        Me.itmslctrCurrLinkage.Location = New System.Drawing.Point(104, 16)
        Me.itmslctrCurrLinkage.Name = "itmslctrCurrLinkage"
        Me.itmslctrCurrLinkage.Size = New System.Drawing.Size(226, 30)
        Me.itmslctrCurrLinkage.TabIndex = 1
        '
        'txtbxCurrLinkage
        '
        Me.txtbxCurrLinkage.Location = New System.Drawing.Point(9, 55)
        Me.txtbxCurrLinkage.Name = "txtbxCurrLinkage"
        Me.txtbxCurrLinkage.Size = New System.Drawing.Size(570, 20)
        Me.txtbxCurrLinkage.TabIndex = 2
        Me.grpbxOnlineLinkages.ResumeLayout(False)
        Me.grpbxOnlineLinkages.PerformLayout()
        Me.grpbxMetadataExtension.ResumeLayout(False)
        Me.grpbxMetadataExtension.PerformLayout()
        Me.grpbxMetadataSecurityHandlingInformation.ResumeLayout(False)
        Me.grpbxMetadataSecurityHandlingInformation.PerformLayout()
        Me.grpbxMetadataSecurity.ResumeLayout(False)
        Me.grpbxMetadataSecurity.PerformLayout()
        Me.grpbxMetadataUseConstraints.ResumeLayout(False)
        Me.grpbxMetadataUseConstraints.PerformLayout()
        Me.grpbxMetadataAccessConstraints.ResumeLayout(False)
        Me.grpbxMetadataAccessConstraints.PerformLayout()
        Me.pnlDistMultDateTime.ResumeLayout(False)
        Me.pnlDistMultDateTime.PerformLayout()
        Me.pnlDistRangeDateTime.ResumeLayout(False)
        Me.pnlDistRangeDateTime.PerformLayout()
        Me.pnlDistSingDateTime.ResumeLayout(False)
        Me.pnlDistSingDateTime.PerformLayout()
        Me.brpbxOrderInstructions.ResumeLayout(False)
        Me.brpbxOrderInstructions.PerformLayout()
        Me.grpbxDigitalOrder.ResumeLayout(False)
        Me.grpbxDigitalOrder.PerformLayout()
        Me.grpbxNonDigitalOrder.ResumeLayout(False)
        Me.grpbxNonDigitalOrder.PerformLayout()
        Me.grpbxOrderType.ResumeLayout(False)
        Me.grpbxOrderType.PerformLayout()
        Me.grpbxStandardOrder.ResumeLayout(False)
        Me.grpbxStandardOrder.PerformLayout()
        Me.grpbxDistGenTechnicalPrereq.ResumeLayout(False)
        Me.grpbxDistGenTechnicalPrereq.PerformLayout()
        Me.grpbxDistGenCustomOrderProcess.ResumeLayout(False)
        Me.grpbxDistGenCustomOrderProcess.PerformLayout()
        Me.grpbxDistGenDistributionLiability.ResumeLayout(False)
        Me.grpbxDistGenDistributionLiability.PerformLayout()
        Me.grpbxDistGenResourceDesc.ResumeLayout(False)
        Me.grpbxDistGenResourceDesc.PerformLayout()
        Me.tbpgDistAvailTimePerod.ResumeLayout(False)
        Me.tbpgDistAvailTimePerod.PerformLayout()
        Me.tbpgDistStandardOrder.ResumeLayout(False)
        Me.tbpgDistStandardOrder.PerformLayout()
        Me.tbpgDistGeneral.ResumeLayout(False)
        Me.tbpgDistGeneral.PerformLayout()
        Me.tbctrlDistribution.ResumeLayout(False)

    End Sub

End Class
