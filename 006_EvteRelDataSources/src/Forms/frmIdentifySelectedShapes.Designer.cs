namespace EvteRel.DataSources.Forms
{
    partial class frmIdentifySelectedShapes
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

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmIdentifySelectedShapes));
            this.lblSelectedLayer = new System.Windows.Forms.Label();
            this.label1 = new System.Windows.Forms.Label();
            this.lblDataSource = new System.Windows.Forms.Label();
            this.dgvIdentify = new System.Windows.Forms.DataGridView();
            this.lblToolbarButtonName = new System.Windows.Forms.Label();
            ((System.ComponentModel.ISupportInitialize)(this.dgvIdentify)).BeginInit();
            this.SuspendLayout();
            // 
            // lblSelectedLayer
            // 
            this.lblSelectedLayer.AutoSize = true;
            this.lblSelectedLayer.BackColor = System.Drawing.Color.Transparent;
            this.lblSelectedLayer.Font = new System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSelectedLayer.Location = new System.Drawing.Point(135, 4);
            this.lblSelectedLayer.MinimumSize = new System.Drawing.Size(40, 2);
            this.lblSelectedLayer.Name = "lblSelectedLayer";
            this.lblSelectedLayer.Size = new System.Drawing.Size(40, 18);
            this.lblSelectedLayer.TabIndex = 0;
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.BackColor = System.Drawing.Color.Transparent;
            this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.Location = new System.Drawing.Point(16, 6);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(113, 16);
            this.label1.TabIndex = 1;
            this.label1.Text = "Selected layer:";
            // 
            // lblDataSource
            // 
            this.lblDataSource.AutoSize = true;
            this.lblDataSource.BackColor = System.Drawing.Color.Transparent;
            this.lblDataSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblDataSource.Location = new System.Drawing.Point(12, 205);
            this.lblDataSource.MinimumSize = new System.Drawing.Size(40, 2);
            this.lblDataSource.Name = "lblDataSource";
            this.lblDataSource.Size = new System.Drawing.Size(40, 15);
            this.lblDataSource.TabIndex = 2;
            this.lblDataSource.Visible = false;
            // 
            // dgvIdentify
            // 
            this.dgvIdentify.AllowUserToAddRows = false;
            this.dgvIdentify.AllowUserToDeleteRows = false;
            this.dgvIdentify.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.dgvIdentify.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells;
            this.dgvIdentify.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvIdentify.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically;
            this.dgvIdentify.Location = new System.Drawing.Point(12, 29);
            this.dgvIdentify.Name = "dgvIdentify";
            this.dgvIdentify.ReadOnly = true;
            this.dgvIdentify.RowHeadersVisible = false;
            this.dgvIdentify.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.dgvIdentify.Size = new System.Drawing.Size(332, 173);
            this.dgvIdentify.TabIndex = 4;
            // 
            // lblToolbarButtonName
            // 
            this.lblToolbarButtonName.AutoSize = true;
            this.lblToolbarButtonName.Location = new System.Drawing.Point(233, 207);
            this.lblToolbarButtonName.Name = "lblToolbarButtonName";
            this.lblToolbarButtonName.Size = new System.Drawing.Size(112, 13);
            this.lblToolbarButtonName.TabIndex = 5;
            this.lblToolbarButtonName.Text = "lblToolbarButtonName";
            this.lblToolbarButtonName.Visible = false;
            // 
            // frmIdentifySelectedShapes
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("$this.BackgroundImage")));
            this.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.ClientSize = new System.Drawing.Size(357, 214);
            this.Controls.Add(this.lblToolbarButtonName);
            this.Controls.Add(this.dgvIdentify);
            this.Controls.Add(this.lblDataSource);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.lblSelectedLayer);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MinimumSize = new System.Drawing.Size(365, 200);
            this.Name = "frmIdentifySelectedShapes";
            this.ShowInTaskbar = false;
            this.Text = "Identify Selected Shapes using External Data Sources";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.frmIdentifySelectedShapes_FormClosing);
            ((System.ComponentModel.ISupportInitialize)(this.dgvIdentify)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.Label lblSelectedLayer;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label lblDataSource;
        private System.Windows.Forms.DataGridView dgvIdentify;
        public System.Windows.Forms.Label lblToolbarButtonName;

    }
}
