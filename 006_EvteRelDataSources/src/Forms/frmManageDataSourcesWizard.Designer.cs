namespace EvteRel.DataSources.Forms
{
    partial class frmManageDataSourcesWizard
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmManageDataSourcesWizard));
            this.statusStrip1 = new System.Windows.Forms.StatusStrip();
            this.VersionLabel = new System.Windows.Forms.ToolStripStatusLabel();
            this.CopyrightLabel = new System.Windows.Forms.ToolStripStatusLabel();
            this.openFileDialog1 = new System.Windows.Forms.OpenFileDialog();
            this.wizardControl1 = new WizardBase.WizardControl();
            this.welcomeStep = new WizardBase.StartStep();
            this.lblToolbarButtonName = new System.Windows.Forms.Label();
            this.selectLayerStep = new WizardBase.IntermediateStep();
            this.lblErrorCboLayer = new System.Windows.Forms.Label();
            this.groupBox3 = new System.Windows.Forms.GroupBox();
            this.cboLayers = new System.Windows.Forms.ComboBox();
            this.selectAddModifyStep = new WizardBase.IntermediateStep();
            this.label2 = new System.Windows.Forms.Label();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.label1 = new System.Windows.Forms.Label();
            this.selectColumnLayerStep = new WizardBase.IntermediateStep();
            this.groupBox4 = new System.Windows.Forms.GroupBox();
            this.lblErrorColumnLayer = new System.Windows.Forms.Label();
            this.dgvAttributes = new System.Windows.Forms.DataGridView();
            this.selectColumnsShowStep = new WizardBase.IntermediateStep();
            this.groupBox2 = new System.Windows.Forms.GroupBox();
            this.label3 = new System.Windows.Forms.Label();
            this.selectDataSourceStep = new WizardBase.IntermediateStep();
            this.lblErrorSelectDataSource = new System.Windows.Forms.Label();
            this.groupBox6 = new System.Windows.Forms.GroupBox();
            this.grpFileOpen = new System.Windows.Forms.GroupBox();
            this.btnOpenFile = new System.Windows.Forms.Button();
            this.txtFileOpen = new System.Windows.Forms.TextBox();
            this.cboDataSources = new System.Windows.Forms.ComboBox();
            this.selectTableStep = new WizardBase.IntermediateStep();
            this.lblErrorSelectTable = new System.Windows.Forms.Label();
            this.grpTables = new System.Windows.Forms.GroupBox();
            this.cboTables = new System.Windows.Forms.ComboBox();
            this.SelectColumnDataSourceStep = new WizardBase.IntermediateStep();
            this.groupBox5 = new System.Windows.Forms.GroupBox();
            this.lblErrorSelectColumnDataSource = new System.Windows.Forms.Label();
            this.dgvDataSource = new System.Windows.Forms.DataGridView();
            this.selectColumnsShowDataSourceStep = new WizardBase.IntermediateStep();
            this.groupBox7 = new System.Windows.Forms.GroupBox();
            this.label4 = new System.Windows.Forms.Label();
            this.finishStep = new WizardBase.FinishStep();
            this.lblErrorFinished = new System.Windows.Forms.Label();
            this.label7 = new System.Windows.Forms.Label();
            this.groupBox8 = new System.Windows.Forms.GroupBox();
            this.lblSelectedDataSourceColumn = new System.Windows.Forms.Label();
            this.label11 = new System.Windows.Forms.Label();
            this.lblSelectedTable = new System.Windows.Forms.Label();
            this.label10 = new System.Windows.Forms.Label();
            this.lblSelectedProvider = new System.Windows.Forms.Label();
            this.label9 = new System.Windows.Forms.Label();
            this.lblSelectedLayerColumn = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.lblFilename = new System.Windows.Forms.Label();
            this.lblSelectedLayer = new System.Windows.Forms.Label();
            this.label6 = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.txtLinkName = new System.Windows.Forms.TextBox();
            this.startStep1 = new WizardBase.StartStep();
            this.intermediateStep1 = new WizardBase.IntermediateStep();
            this.statusStrip1.SuspendLayout();
            this.welcomeStep.SuspendLayout();
            this.selectLayerStep.SuspendLayout();
            this.groupBox3.SuspendLayout();
            this.selectAddModifyStep.SuspendLayout();
            this.groupBox1.SuspendLayout();
            this.selectColumnLayerStep.SuspendLayout();
            this.groupBox4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvAttributes)).BeginInit();
            this.selectColumnsShowStep.SuspendLayout();
            this.groupBox2.SuspendLayout();
            this.selectDataSourceStep.SuspendLayout();
            this.groupBox6.SuspendLayout();
            this.grpFileOpen.SuspendLayout();
            this.selectTableStep.SuspendLayout();
            this.grpTables.SuspendLayout();
            this.SelectColumnDataSourceStep.SuspendLayout();
            this.groupBox5.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvDataSource)).BeginInit();
            this.selectColumnsShowDataSourceStep.SuspendLayout();
            this.groupBox7.SuspendLayout();
            this.finishStep.SuspendLayout();
            this.groupBox8.SuspendLayout();
            this.SuspendLayout();
            // 
            // statusStrip1
            // 
            this.statusStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.VersionLabel,
            this.CopyrightLabel});
            this.statusStrip1.Location = new System.Drawing.Point(0, 384);
            this.statusStrip1.Name = "statusStrip1";
            this.statusStrip1.Size = new System.Drawing.Size(552, 22);
            this.statusStrip1.TabIndex = 1;
            this.statusStrip1.Text = "statusStrip1";
            // 
            // VersionLabel
            // 
            this.VersionLabel.BackColor = System.Drawing.SystemColors.Control;
            this.VersionLabel.Name = "VersionLabel";
            this.VersionLabel.Size = new System.Drawing.Size(42, 17);
            this.VersionLabel.Text = "Version";
            // 
            // CopyrightLabel
            // 
            this.CopyrightLabel.BackColor = System.Drawing.SystemColors.Control;
            this.CopyrightLabel.Name = "CopyrightLabel";
            this.CopyrightLabel.Size = new System.Drawing.Size(54, 17);
            this.CopyrightLabel.Text = "Copyright";
            // 
            // openFileDialog1
            // 
            this.openFileDialog1.FileName = "openFileDialog1";
            // 
            // wizardControl1
            // 
            this.wizardControl1.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom
                                       | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
            this.wizardControl1.BackButtonEnabled = true;
            this.wizardControl1.BackButtonVisible = true;
            this.wizardControl1.CancelButtonEnabled = true;
            this.wizardControl1.CancelButtonVisible = true;
            this.wizardControl1.EulaButtonEnabled = false;
            this.wizardControl1.EulaButtonText = "eula";
            this.wizardControl1.EulaButtonVisible = false;
            this.wizardControl1.HelpButtonEnabled = false;
            this.wizardControl1.HelpButtonVisible = false;
            this.wizardControl1.Location = new System.Drawing.Point(0, 0);
            this.wizardControl1.Name = "wizardControl1";
            this.wizardControl1.NextButtonEnabled = true;
            this.wizardControl1.NextButtonVisible = true;
            this.wizardControl1.Size = new System.Drawing.Size(548, 381);
            this.wizardControl1.WizardSteps.AddRange(new WizardBase.WizardStep[] {
            this.welcomeStep,
            this.selectLayerStep,
            this.selectAddModifyStep,
            this.selectColumnLayerStep,
            this.selectColumnsShowStep,
            this.selectDataSourceStep,
            this.selectTableStep,
            this.SelectColumnDataSourceStep,
            this.selectColumnsShowDataSourceStep,
            this.finishStep});
            this.wizardControl1.FinishButtonClick += new System.EventHandler(this.wizardControl1_FinishButtonClick);
            this.wizardControl1.NextButtonClick += new WizardBase.GenericCancelEventHandler<WizardBase.WizardControl>(this.wizardControl1_NextButtonClick);
            this.wizardControl1.CancelButtonClick += new System.EventHandler(this.wizardControl1_CancelButtonClick);
            // 
            // welcomeStep
            // 
            this.welcomeStep.BindingImage = ((System.Drawing.Image)(resources.GetObject("welcomeStep.BindingImage")));
            this.welcomeStep.Controls.Add(this.lblToolbarButtonName);
            this.welcomeStep.Icon = ((System.Drawing.Image)(resources.GetObject("welcomeStep.Icon")));
            this.welcomeStep.Name = "welcomeStep";
            this.welcomeStep.Subtitle = "With this wizard you will be able the create the ds-file which is used by the DataSource-Identifier to merge the data and show it to you.\r\n";
            this.welcomeStep.Title = "Welcome to the wizard of the DataSource plug-in";
            // 
            // lblToolbarButtonName
            // 
            this.lblToolbarButtonName.AutoSize = true;
            this.lblToolbarButtonName.Location = new System.Drawing.Point(145, 318);
            this.lblToolbarButtonName.Name = "lblToolbarButtonName";
            this.lblToolbarButtonName.Size = new System.Drawing.Size(35, 13);
            this.lblToolbarButtonName.TabIndex = 6;
            this.lblToolbarButtonName.Text = "label3";
            this.lblToolbarButtonName.Visible = false;
            // 
            // selectLayerStep
            // 
            this.selectLayerStep.BindingImage = ((System.Drawing.Image)(resources.GetObject("selectLayerStep.BindingImage")));
            this.selectLayerStep.Controls.Add(this.lblErrorCboLayer);
            this.selectLayerStep.Controls.Add(this.groupBox3);
            this.selectLayerStep.ForeColor = System.Drawing.SystemColors.ControlText;
            this.selectLayerStep.Name = "selectLayerStep";
            this.selectLayerStep.Subtitle = "Select the layer you want to create the link for.\r\nOnly shapefiles can be selected.";
            this.selectLayerStep.Title = "Select Layer";
            // 
            // lblErrorCboLayer
            // 
            this.lblErrorCboLayer.AutoSize = true;
            this.lblErrorCboLayer.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblErrorCboLayer.ForeColor = System.Drawing.Color.DarkRed;
            this.lblErrorCboLayer.Location = new System.Drawing.Point(211, 231);
            this.lblErrorCboLayer.Name = "lblErrorCboLayer";
            this.lblErrorCboLayer.Size = new System.Drawing.Size(59, 13);
            this.lblErrorCboLayer.TabIndex = 10;
            this.lblErrorCboLayer.Text = "Error text";
            this.lblErrorCboLayer.Visible = false;
            // 
            // groupBox3
            // 
            this.groupBox3.BackColor = System.Drawing.Color.Transparent;
            this.groupBox3.Controls.Add(this.cboLayers);
            this.groupBox3.Location = new System.Drawing.Point(208, 163);
            this.groupBox3.Name = "groupBox3";
            this.groupBox3.Size = new System.Drawing.Size(264, 52);
            this.groupBox3.TabIndex = 9;
            this.groupBox3.TabStop = false;
            this.groupBox3.Text = "Select shapefile layer to link";
            // 
            // cboLayers
            // 
            this.cboLayers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboLayers.FormattingEnabled = true;
            this.cboLayers.Location = new System.Drawing.Point(6, 20);
            this.cboLayers.Name = "cboLayers";
            this.cboLayers.Size = new System.Drawing.Size(242, 21);
            this.cboLayers.TabIndex = 1;
            // 
            // selectAddModifyStep
            // 
            this.selectAddModifyStep.BindingImage = ((System.Drawing.Image)(resources.GetObject("selectAddModifyStep.BindingImage")));
            this.selectAddModifyStep.Controls.Add(this.label2);
            this.selectAddModifyStep.Controls.Add(this.groupBox1);
            this.selectAddModifyStep.ForeColor = System.Drawing.SystemColors.ControlText;
            this.selectAddModifyStep.Name = "selectAddModifyStep";
            this.selectAddModifyStep.Subtitle = "If available you can delete previously created links for this layer.";
            this.selectAddModifyStep.Title = "Delete a link";
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.Location = new System.Drawing.Point(220, 300);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(201, 13);
            this.label2.TabIndex = 1;
            this.label2.Text = "Click Next to add a new data source link.";
            // 
            // groupBox1
            // 
            this.groupBox1.Controls.Add(this.label1);
            this.groupBox1.Location = new System.Drawing.Point(192, 116);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.Size = new System.Drawing.Size(271, 150);
            this.groupBox1.TabIndex = 0;
            this.groupBox1.TabStop = false;
            this.groupBox1.Text = "Delete current data source links for this layer";
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Location = new System.Drawing.Point(28, 67);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(134, 13);
            this.label1.TabIndex = 0;
            this.label1.Text = "This is not yet implemented";
            // 
            // selectColumnLayerStep
            // 
            this.selectColumnLayerStep.BindingImage = ((System.Drawing.Image)(resources.GetObject("selectColumnLayerStep.BindingImage")));
            this.selectColumnLayerStep.Controls.Add(this.groupBox4);
            this.selectColumnLayerStep.ForeColor = System.Drawing.SystemColors.ControlText;
            this.selectColumnLayerStep.Name = "selectColumnLayerStep";
            this.selectColumnLayerStep.Subtitle = "Select the column needed to match the external data source.";
            this.selectColumnLayerStep.Title = "Select the column to match";
            // 
            // groupBox4
            // 
            this.groupBox4.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom
                                  | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
            this.groupBox4.Controls.Add(this.lblErrorColumnLayer);
            this.groupBox4.Controls.Add(this.dgvAttributes);
            this.groupBox4.Location = new System.Drawing.Point(12, 68);
            this.groupBox4.Name = "groupBox4";
            this.groupBox4.Size = new System.Drawing.Size(2172, 1293);
            this.groupBox4.TabIndex = 10;
            this.groupBox4.TabStop = false;
            this.groupBox4.Text = "Select field to link";
            // 
            // lblErrorColumnLayer
            // 
            this.lblErrorColumnLayer.AutoSize = true;
            this.lblErrorColumnLayer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblErrorColumnLayer.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblErrorColumnLayer.ForeColor = System.Drawing.Color.DarkRed;
            this.lblErrorColumnLayer.Location = new System.Drawing.Point(181, 130);
            this.lblErrorColumnLayer.Name = "lblErrorColumnLayer";
            this.lblErrorColumnLayer.Size = new System.Drawing.Size(86, 22);
            this.lblErrorColumnLayer.TabIndex = 11;
            this.lblErrorColumnLayer.Text = "Error text";
            this.lblErrorColumnLayer.Visible = false;
            // 
            // dgvAttributes
            // 
            this.dgvAttributes.AllowUserToAddRows = false;
            this.dgvAttributes.AllowUserToDeleteRows = false;
            this.dgvAttributes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells;
            this.dgvAttributes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvAttributes.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvAttributes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically;
            this.dgvAttributes.Location = new System.Drawing.Point(3, 16);
            this.dgvAttributes.MultiSelect = false;
            this.dgvAttributes.Name = "dgvAttributes";
            this.dgvAttributes.ReadOnly = true;
            this.dgvAttributes.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None;
            this.dgvAttributes.RowHeadersVisible = false;
            this.dgvAttributes.RowHeadersWidth = 4;
            this.dgvAttributes.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing;
            this.dgvAttributes.Size = new System.Drawing.Size(2166, 1274);
            this.dgvAttributes.TabIndex = 6;
            this.dgvAttributes.DataError += new System.Windows.Forms.DataGridViewDataErrorEventHandler(this.dgvAttributes_DataError);
            this.dgvAttributes.ColumnAdded += new System.Windows.Forms.DataGridViewColumnEventHandler(this.dgvAttributes_ColumnAdded);
            // 
            // selectColumnsShowStep
            // 
            this.selectColumnsShowStep.BindingImage = ((System.Drawing.Image)(resources.GetObject("selectColumnsShowStep.BindingImage")));
            this.selectColumnsShowStep.Controls.Add(this.groupBox2);
            this.selectColumnsShowStep.ForeColor = System.Drawing.SystemColors.ControlText;
            this.selectColumnsShowStep.Name = "selectColumnsShowStep";
            this.selectColumnsShowStep.Subtitle = "ToDo! Not yet implemented.";
            this.selectColumnsShowStep.Title = "Select which columns to show";
            // 
            // groupBox2
            // 
            this.groupBox2.Controls.Add(this.label3);
            this.groupBox2.Location = new System.Drawing.Point(203, 145);
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.Size = new System.Drawing.Size(271, 150);
            this.groupBox2.TabIndex = 1;
            this.groupBox2.TabStop = false;
            this.groupBox2.Text = "Select the columns to show";
            // 
            // label3
            // 
            this.label3.AutoSize = true;
            this.label3.Location = new System.Drawing.Point(28, 67);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(134, 13);
            this.label3.TabIndex = 0;
            this.label3.Text = "This is not yet implemented";
            // 
            // selectDataSourceStep
            // 
            this.selectDataSourceStep.BindingImage = ((System.Drawing.Image)(resources.GetObject("selectDataSourceStep.BindingImage")));
            this.selectDataSourceStep.Controls.Add(this.lblErrorSelectDataSource);
            this.selectDataSourceStep.Controls.Add(this.groupBox6);
            this.selectDataSourceStep.ForeColor = System.Drawing.SystemColors.ControlText;
            this.selectDataSourceStep.Name = "selectDataSourceStep";
            this.selectDataSourceStep.Subtitle = "Select the external data source.\r\nIn this version only MS-Excel files or MS-Acces files are supported.";
            this.selectDataSourceStep.Title = "Select the data source";
            // 
            // lblErrorSelectDataSource
            // 
            this.lblErrorSelectDataSource.AutoSize = true;
            this.lblErrorSelectDataSource.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblErrorSelectDataSource.ForeColor = System.Drawing.Color.DarkRed;
            this.lblErrorSelectDataSource.Location = new System.Drawing.Point(194, 285);
            this.lblErrorSelectDataSource.Name = "lblErrorSelectDataSource";
            this.lblErrorSelectDataSource.Size = new System.Drawing.Size(59, 13);
            this.lblErrorSelectDataSource.TabIndex = 15;
            this.lblErrorSelectDataSource.Text = "Error text";
            this.lblErrorSelectDataSource.Visible = false;
            // 
            // groupBox6
            // 
            this.groupBox6.Controls.Add(this.grpFileOpen);
            this.groupBox6.Controls.Add(this.cboDataSources);
            this.groupBox6.Location = new System.Drawing.Point(191, 144);
            this.groupBox6.Name = "groupBox6";
            this.groupBox6.Size = new System.Drawing.Size(280, 121);
            this.groupBox6.TabIndex = 14;
            this.groupBox6.TabStop = false;
            this.groupBox6.Text = "Select data source to link";
            // 
            // grpFileOpen
            // 
            this.grpFileOpen.Controls.Add(this.btnOpenFile);
            this.grpFileOpen.Controls.Add(this.txtFileOpen);
            this.grpFileOpen.Location = new System.Drawing.Point(6, 54);
            this.grpFileOpen.Name = "grpFileOpen";
            this.grpFileOpen.Size = new System.Drawing.Size(268, 52);
            this.grpFileOpen.TabIndex = 2;
            this.grpFileOpen.TabStop = false;
            this.grpFileOpen.Tag = "76; 56; 268; 48";
            this.grpFileOpen.Text = "Select the file";
            this.grpFileOpen.Visible = false;
            // 
            // btnOpenFile
            // 
            this.btnOpenFile.Location = new System.Drawing.Point(236, 19);
            this.btnOpenFile.Name = "btnOpenFile";
            this.btnOpenFile.Size = new System.Drawing.Size(26, 22);
            this.btnOpenFile.TabIndex = 1;
            this.btnOpenFile.Text = "...";
            this.btnOpenFile.UseVisualStyleBackColor = true;
            this.btnOpenFile.Click += new System.EventHandler(this.btnOpenFile_Click);
            // 
            // txtFileOpen
            // 
            this.txtFileOpen.Location = new System.Drawing.Point(6, 19);
            this.txtFileOpen.Name = "txtFileOpen";
            this.txtFileOpen.Size = new System.Drawing.Size(224, 20);
            this.txtFileOpen.TabIndex = 0;
            // 
            // cboDataSources
            // 
            this.cboDataSources.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboDataSources.FormattingEnabled = true;
            this.cboDataSources.Location = new System.Drawing.Point(6, 19);
            this.cboDataSources.Name = "cboDataSources";
            this.cboDataSources.Size = new System.Drawing.Size(262, 21);
            this.cboDataSources.TabIndex = 1;
            this.cboDataSources.SelectedIndexChanged += new System.EventHandler(this.cboDataSources_SelectedIndexChanged);
            // 
            // selectTableStep
            // 
            this.selectTableStep.BindingImage = ((System.Drawing.Image)(resources.GetObject("selectTableStep.BindingImage")));
            this.selectTableStep.Controls.Add(this.lblErrorSelectTable);
            this.selectTableStep.Controls.Add(this.grpTables);
            this.selectTableStep.ForeColor = System.Drawing.SystemColors.ControlText;
            this.selectTableStep.Name = "selectTableStep";
            this.selectTableStep.Subtitle = "Select the table from the external data source you want to link to.";
            this.selectTableStep.Title = "Select table";
            // 
            // lblErrorSelectTable
            // 
            this.lblErrorSelectTable.AutoSize = true;
            this.lblErrorSelectTable.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblErrorSelectTable.ForeColor = System.Drawing.Color.DarkRed;
            this.lblErrorSelectTable.Location = new System.Drawing.Point(197, 259);
            this.lblErrorSelectTable.Name = "lblErrorSelectTable";
            this.lblErrorSelectTable.Size = new System.Drawing.Size(59, 13);
            this.lblErrorSelectTable.TabIndex = 17;
            this.lblErrorSelectTable.Text = "Error text";
            this.lblErrorSelectTable.Visible = false;
            // 
            // grpTables
            // 
            this.grpTables.Controls.Add(this.cboTables);
            this.grpTables.Location = new System.Drawing.Point(194, 165);
            this.grpTables.Name = "grpTables";
            this.grpTables.Size = new System.Drawing.Size(268, 52);
            this.grpTables.TabIndex = 16;
            this.grpTables.TabStop = false;
            this.grpTables.Tag = "76; 56; 268; 48";
            this.grpTables.Text = "Select the table";
            // 
            // cboTables
            // 
            this.cboTables.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboTables.FormattingEnabled = true;
            this.cboTables.Location = new System.Drawing.Point(6, 19);
            this.cboTables.Name = "cboTables";
            this.cboTables.Size = new System.Drawing.Size(256, 21);
            this.cboTables.TabIndex = 2;
            // 
            // SelectColumnDataSourceStep
            // 
            this.SelectColumnDataSourceStep.BindingImage = ((System.Drawing.Image)(resources.GetObject("SelectColumnDataSourceStep.BindingImage")));
            this.SelectColumnDataSourceStep.Controls.Add(this.groupBox5);
            this.SelectColumnDataSourceStep.ForeColor = System.Drawing.SystemColors.ControlText;
            this.SelectColumnDataSourceStep.Name = "SelectColumnDataSourceStep";
            this.SelectColumnDataSourceStep.Subtitle = "Select the column which will be used to match the external data.";
            this.SelectColumnDataSourceStep.Title = "Select matching column";
            // 
            // groupBox5
            // 
            this.groupBox5.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom
                                  | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
            this.groupBox5.Controls.Add(this.lblErrorSelectColumnDataSource);
            this.groupBox5.Controls.Add(this.dgvDataSource);
            this.groupBox5.Location = new System.Drawing.Point(3, 69);
            this.groupBox5.Name = "groupBox5";
            this.groupBox5.Size = new System.Drawing.Size(1633, 951);
            this.groupBox5.TabIndex = 13;
            this.groupBox5.TabStop = false;
            this.groupBox5.Text = "Select field to link";
            // 
            // lblErrorSelectColumnDataSource
            // 
            this.lblErrorSelectColumnDataSource.AutoSize = true;
            this.lblErrorSelectColumnDataSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblErrorSelectColumnDataSource.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblErrorSelectColumnDataSource.ForeColor = System.Drawing.Color.DarkRed;
            this.lblErrorSelectColumnDataSource.Location = new System.Drawing.Point(222, 132);
            this.lblErrorSelectColumnDataSource.Name = "lblErrorSelectColumnDataSource";
            this.lblErrorSelectColumnDataSource.Size = new System.Drawing.Size(86, 22);
            this.lblErrorSelectColumnDataSource.TabIndex = 14;
            this.lblErrorSelectColumnDataSource.Text = "Error text";
            this.lblErrorSelectColumnDataSource.Visible = false;
            // 
            // dgvDataSource
            // 
            this.dgvDataSource.AllowUserToAddRows = false;
            this.dgvDataSource.AllowUserToDeleteRows = false;
            this.dgvDataSource.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells;
            this.dgvDataSource.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvDataSource.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvDataSource.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically;
            this.dgvDataSource.Location = new System.Drawing.Point(3, 16);
            this.dgvDataSource.MultiSelect = false;
            this.dgvDataSource.Name = "dgvDataSource";
            this.dgvDataSource.ReadOnly = true;
            this.dgvDataSource.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None;
            this.dgvDataSource.RowHeadersVisible = false;
            this.dgvDataSource.RowHeadersWidth = 4;
            this.dgvDataSource.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing;
            this.dgvDataSource.RowTemplate.ReadOnly = true;
            this.dgvDataSource.Size = new System.Drawing.Size(1627, 932);
            this.dgvDataSource.TabIndex = 6;
            this.dgvDataSource.DataError += new System.Windows.Forms.DataGridViewDataErrorEventHandler(this.dgvDataSource_DataError);
            this.dgvDataSource.ColumnAdded += new System.Windows.Forms.DataGridViewColumnEventHandler(this.dgvDataSource_ColumnAdded);
            // 
            // selectColumnsShowDataSourceStep
            // 
            this.selectColumnsShowDataSourceStep.BindingImage = ((System.Drawing.Image)(resources.GetObject("selectColumnsShowDataSourceStep.BindingImage")));
            this.selectColumnsShowDataSourceStep.Controls.Add(this.groupBox7);
            this.selectColumnsShowDataSourceStep.ForeColor = System.Drawing.SystemColors.ControlText;
            this.selectColumnsShowDataSourceStep.Name = "selectColumnsShowDataSourceStep";
            this.selectColumnsShowDataSourceStep.Subtitle = "TODO! This in not yet implemented.";
            this.selectColumnsShowDataSourceStep.Title = "Select columns to show";
            // 
            // groupBox7
            // 
            this.groupBox7.Controls.Add(this.label4);
            this.groupBox7.Location = new System.Drawing.Point(204, 141);
            this.groupBox7.Name = "groupBox7";
            this.groupBox7.Size = new System.Drawing.Size(271, 150);
            this.groupBox7.TabIndex = 2;
            this.groupBox7.TabStop = false;
            this.groupBox7.Text = "Select the columns to show";
            // 
            // label4
            // 
            this.label4.AutoSize = true;
            this.label4.Location = new System.Drawing.Point(28, 67);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(134, 13);
            this.label4.TabIndex = 0;
            this.label4.Text = "This is not yet implemented";
            // 
            // finishStep
            // 
            this.finishStep.BindingImage = ((System.Drawing.Image)(resources.GetObject("finishStep.BindingImage")));
            this.finishStep.Controls.Add(this.lblErrorFinished);
            this.finishStep.Controls.Add(this.label7);
            this.finishStep.Controls.Add(this.groupBox8);
            this.finishStep.Name = "finishStep";
            // 
            // lblErrorFinished
            // 
            this.lblErrorFinished.AutoSize = true;
            this.lblErrorFinished.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblErrorFinished.ForeColor = System.Drawing.Color.DarkRed;
            this.lblErrorFinished.Location = new System.Drawing.Point(42, 114);
            this.lblErrorFinished.Name = "lblErrorFinished";
            this.lblErrorFinished.Size = new System.Drawing.Size(185, 13);
            this.lblErrorFinished.TabIndex = 14;
            this.lblErrorFinished.Text = "First fill in the name of this link!";
            this.lblErrorFinished.TextAlign = System.Drawing.ContentAlignment.TopRight;
            this.lblErrorFinished.Visible = false;
            // 
            // label7
            // 
            this.label7.AutoSize = true;
            this.label7.Location = new System.Drawing.Point(239, 305);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(222, 26);
            this.label7.TabIndex = 13;
            this.label7.Text = "If the above isn't correct use the back button \r\nto change the values.";
            // 
            // groupBox8
            // 
            this.groupBox8.Controls.Add(this.lblSelectedDataSourceColumn);
            this.groupBox8.Controls.Add(this.label11);
            this.groupBox8.Controls.Add(this.lblSelectedTable);
            this.groupBox8.Controls.Add(this.label10);
            this.groupBox8.Controls.Add(this.lblSelectedProvider);
            this.groupBox8.Controls.Add(this.label9);
            this.groupBox8.Controls.Add(this.lblSelectedLayerColumn);
            this.groupBox8.Controls.Add(this.label8);
            this.groupBox8.Controls.Add(this.lblFilename);
            this.groupBox8.Controls.Add(this.lblSelectedLayer);
            this.groupBox8.Controls.Add(this.label6);
            this.groupBox8.Controls.Add(this.label5);
            this.groupBox8.Controls.Add(this.txtLinkName);
            this.groupBox8.Location = new System.Drawing.Point(233, 86);
            this.groupBox8.Name = "groupBox8";
            this.groupBox8.Size = new System.Drawing.Size(293, 211);
            this.groupBox8.TabIndex = 0;
            this.groupBox8.TabStop = false;
            this.groupBox8.Text = "Summary";
            // 
            // lblSelectedDataSourceColumn
            // 
            this.lblSelectedDataSourceColumn.AutoSize = true;
            this.lblSelectedDataSourceColumn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblSelectedDataSourceColumn.ForeColor = System.Drawing.SystemColors.ControlDarkDark;
            this.lblSelectedDataSourceColumn.Location = new System.Drawing.Point(174, 186);
            this.lblSelectedDataSourceColumn.MinimumSize = new System.Drawing.Size(100, 0);
            this.lblSelectedDataSourceColumn.Name = "lblSelectedDataSourceColumn";
            this.lblSelectedDataSourceColumn.Size = new System.Drawing.Size(100, 15);
            this.lblSelectedDataSourceColumn.TabIndex = 13;
            // 
            // label11
            // 
            this.label11.AutoSize = true;
            this.label11.Location = new System.Drawing.Point(6, 186);
            this.label11.Name = "label11";
            this.label11.Size = new System.Drawing.Size(89, 13);
            this.label11.TabIndex = 12;
            this.label11.Text = "Selected column:";
            // 
            // lblSelectedTable
            // 
            this.lblSelectedTable.AutoSize = true;
            this.lblSelectedTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblSelectedTable.ForeColor = System.Drawing.SystemColors.ControlDarkDark;
            this.lblSelectedTable.Location = new System.Drawing.Point(174, 162);
            this.lblSelectedTable.MinimumSize = new System.Drawing.Size(100, 0);
            this.lblSelectedTable.Name = "lblSelectedTable";
            this.lblSelectedTable.Size = new System.Drawing.Size(100, 15);
            this.lblSelectedTable.TabIndex = 11;
            // 
            // label10
            // 
            this.label10.AutoSize = true;
            this.label10.Location = new System.Drawing.Point(6, 162);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(78, 13);
            this.label10.TabIndex = 10;
            this.label10.Text = "Selected table:";
            // 
            // lblSelectedProvider
            // 
            this.lblSelectedProvider.AutoSize = true;
            this.lblSelectedProvider.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblSelectedProvider.ForeColor = System.Drawing.SystemColors.ControlDarkDark;
            this.lblSelectedProvider.Location = new System.Drawing.Point(174, 140);
            this.lblSelectedProvider.MinimumSize = new System.Drawing.Size(100, 0);
            this.lblSelectedProvider.Name = "lblSelectedProvider";
            this.lblSelectedProvider.Size = new System.Drawing.Size(100, 15);
            this.lblSelectedProvider.TabIndex = 9;
            // 
            // label9
            // 
            this.label9.AutoSize = true;
            this.label9.Location = new System.Drawing.Point(6, 140);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(93, 13);
            this.label9.TabIndex = 8;
            this.label9.Text = "Selected provider:";
            // 
            // lblSelectedLayerColumn
            // 
            this.lblSelectedLayerColumn.AutoSize = true;
            this.lblSelectedLayerColumn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblSelectedLayerColumn.ForeColor = System.Drawing.SystemColors.ControlDarkDark;
            this.lblSelectedLayerColumn.Location = new System.Drawing.Point(174, 99);
            this.lblSelectedLayerColumn.MinimumSize = new System.Drawing.Size(100, 0);
            this.lblSelectedLayerColumn.Name = "lblSelectedLayerColumn";
            this.lblSelectedLayerColumn.Size = new System.Drawing.Size(100, 15);
            this.lblSelectedLayerColumn.TabIndex = 7;
            // 
            // label8
            // 
            this.label8.AutoSize = true;
            this.label8.Location = new System.Drawing.Point(6, 99);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(89, 13);
            this.label8.TabIndex = 6;
            this.label8.Text = "Selected column:";
            // 
            // lblFilename
            // 
            this.lblFilename.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblFilename.ForeColor = System.Drawing.SystemColors.ControlDarkDark;
            this.lblFilename.Location = new System.Drawing.Point(9, 74);
            this.lblFilename.MinimumSize = new System.Drawing.Size(265, 0);
            this.lblFilename.Name = "lblFilename";
            this.lblFilename.Size = new System.Drawing.Size(265, 15);
            this.lblFilename.TabIndex = 5;
            this.lblFilename.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lblSelectedLayer
            // 
            this.lblSelectedLayer.AutoSize = true;
            this.lblSelectedLayer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblSelectedLayer.ForeColor = System.Drawing.SystemColors.ControlDarkDark;
            this.lblSelectedLayer.Location = new System.Drawing.Point(174, 55);
            this.lblSelectedLayer.MinimumSize = new System.Drawing.Size(100, 0);
            this.lblSelectedLayer.Name = "lblSelectedLayer";
            this.lblSelectedLayer.Size = new System.Drawing.Size(100, 15);
            this.lblSelectedLayer.TabIndex = 4;
            // 
            // label6
            // 
            this.label6.AutoSize = true;
            this.label6.Location = new System.Drawing.Point(6, 54);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(77, 13);
            this.label6.TabIndex = 3;
            this.label6.Text = "Selected layer:";
            // 
            // label5
            // 
            this.label5.AutoSize = true;
            this.label5.Location = new System.Drawing.Point(6, 28);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(162, 13);
            this.label5.TabIndex = 1;
            this.label5.Text = "Give this link a descriptive name:";
            // 
            // txtLinkName
            // 
            this.txtLinkName.Location = new System.Drawing.Point(174, 23);
            this.txtLinkName.Name = "txtLinkName";
            this.txtLinkName.Size = new System.Drawing.Size(100, 20);
            this.txtLinkName.TabIndex = 0;
            // 
            // startStep1
            // 
            this.startStep1.BindingImage = ((System.Drawing.Image)(resources.GetObject("startStep1.BindingImage")));
            this.startStep1.Icon = ((System.Drawing.Image)(resources.GetObject("startStep1.Icon")));
            this.startStep1.Name = "startStep1";
            // 
            // intermediateStep1
            // 
            this.intermediateStep1.BindingImage = ((System.Drawing.Image)(resources.GetObject("intermediateStep1.BindingImage")));
            this.intermediateStep1.ForeColor = System.Drawing.SystemColors.ControlText;
            this.intermediateStep1.Name = "intermediateStep1";
            // 
            // frmManageDataSourcesWizard
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.ClientSize = new System.Drawing.Size(552, 406);
            this.Controls.Add(this.statusStrip1);
            this.Controls.Add(this.wizardControl1);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MinimumSize = new System.Drawing.Size(560, 440);
            this.Name = "frmManageDataSourcesWizard";
            this.ShowInTaskbar = false;
            this.Text = "Manage data sources";
            this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(this.frmManageDataSourcesWizard_FormClosed);
            this.statusStrip1.ResumeLayout(false);
            this.statusStrip1.PerformLayout();
            this.welcomeStep.ResumeLayout(false);
            this.welcomeStep.PerformLayout();
            this.selectLayerStep.ResumeLayout(false);
            this.selectLayerStep.PerformLayout();
            this.groupBox3.ResumeLayout(false);
            this.selectAddModifyStep.ResumeLayout(false);
            this.selectAddModifyStep.PerformLayout();
            this.groupBox1.ResumeLayout(false);
            this.groupBox1.PerformLayout();
            this.selectColumnLayerStep.ResumeLayout(false);
            this.groupBox4.ResumeLayout(false);
            this.groupBox4.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvAttributes)).EndInit();
            this.selectColumnsShowStep.ResumeLayout(false);
            this.groupBox2.ResumeLayout(false);
            this.groupBox2.PerformLayout();
            this.selectDataSourceStep.ResumeLayout(false);
            this.selectDataSourceStep.PerformLayout();
            this.groupBox6.ResumeLayout(false);
            this.grpFileOpen.ResumeLayout(false);
            this.grpFileOpen.PerformLayout();
            this.selectTableStep.ResumeLayout(false);
            this.selectTableStep.PerformLayout();
            this.grpTables.ResumeLayout(false);
            this.SelectColumnDataSourceStep.ResumeLayout(false);
            this.groupBox5.ResumeLayout(false);
            this.groupBox5.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvDataSource)).EndInit();
            this.selectColumnsShowDataSourceStep.ResumeLayout(false);
            this.groupBox7.ResumeLayout(false);
            this.groupBox7.PerformLayout();
            this.finishStep.ResumeLayout(false);
            this.finishStep.PerformLayout();
            this.groupBox8.ResumeLayout(false);
            this.groupBox8.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private WizardBase.StartStep startStep1;
        private WizardBase.WizardControl wizardControl1;
        private WizardBase.StartStep welcomeStep;
        private WizardBase.IntermediateStep selectAddModifyStep;
        private WizardBase.IntermediateStep selectLayerStep;
        private WizardBase.IntermediateStep selectColumnLayerStep;
        private WizardBase.IntermediateStep selectColumnsShowStep;
        private WizardBase.IntermediateStep selectDataSourceStep;
        private WizardBase.FinishStep finishStep;
        private WizardBase.IntermediateStep intermediateStep1;
        private System.Windows.Forms.StatusStrip statusStrip1;
        private System.Windows.Forms.ToolStripStatusLabel VersionLabel;
        private System.Windows.Forms.ToolStripStatusLabel CopyrightLabel;
        private System.Windows.Forms.GroupBox groupBox3;
        public System.Windows.Forms.ComboBox cboLayers;
        private System.Windows.Forms.Label lblErrorCboLayer;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.GroupBox groupBox1;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.GroupBox groupBox4;
        public System.Windows.Forms.DataGridView dgvAttributes;
        private System.Windows.Forms.Label lblErrorColumnLayer;
        private System.Windows.Forms.GroupBox groupBox2;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.GroupBox groupBox6;
        private System.Windows.Forms.GroupBox grpFileOpen;
        private System.Windows.Forms.Button btnOpenFile;
        public System.Windows.Forms.TextBox txtFileOpen;
        public System.Windows.Forms.ComboBox cboDataSources;
        private System.Windows.Forms.Label lblErrorSelectDataSource;
        private System.Windows.Forms.OpenFileDialog openFileDialog1;
        private WizardBase.IntermediateStep selectTableStep;
        private System.Windows.Forms.Label lblErrorSelectTable;
        private System.Windows.Forms.GroupBox grpTables;
        public System.Windows.Forms.ComboBox cboTables;
        private WizardBase.IntermediateStep SelectColumnDataSourceStep;
        private WizardBase.IntermediateStep selectColumnsShowDataSourceStep;
        private System.Windows.Forms.GroupBox groupBox5;
        private System.Windows.Forms.Label lblErrorSelectColumnDataSource;
        public System.Windows.Forms.DataGridView dgvDataSource;
        private System.Windows.Forms.GroupBox groupBox7;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.GroupBox groupBox8;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.TextBox txtLinkName;
        private System.Windows.Forms.Label lblFilename;
        private System.Windows.Forms.Label lblSelectedLayer;
        private System.Windows.Forms.Label lblSelectedLayerColumn;
        private System.Windows.Forms.Label label8;
        private System.Windows.Forms.Label label7;
        private System.Windows.Forms.Label lblSelectedDataSourceColumn;
        private System.Windows.Forms.Label label11;
        private System.Windows.Forms.Label lblSelectedTable;
        private System.Windows.Forms.Label label10;
        private System.Windows.Forms.Label lblSelectedProvider;
        private System.Windows.Forms.Label label9;
        private System.Windows.Forms.Label lblErrorFinished;
        public System.Windows.Forms.Label lblToolbarButtonName;
    }
}
