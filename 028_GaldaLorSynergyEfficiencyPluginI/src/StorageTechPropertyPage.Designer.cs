namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    partial class StorageTechPropertyPage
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

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(StorageTechPropertyPage));
            this.tableLayoutPanel1 = new GaldaLor.Synergy.Wizard.DoubleBufferedTableLayoutPanel(this.components);
            this.labelTitle = new System.Windows.Forms.Label();
            this.tableLayoutPanel2 = new GaldaLor.Synergy.Wizard.DoubleBufferedTableLayoutPanel(this.components);
            this.panel1 = new System.Windows.Forms.Panel();
            this.editStorageTechProperties = new GaldaLor.Synergy.Wizard.WizardEditControl();
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this.labelTechDescription = new System.Windows.Forms.Label();
            ((System.ComponentModel.ISupportInitialize)(this.errorProvider1)).BeginInit();
            this.tableLayoutPanel1.SuspendLayout();
            this.tableLayoutPanel2.SuspendLayout();
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).BeginInit();
            this.SuspendLayout();
            // 
            // tableLayoutPanel1
            // 
            resources.ApplyResources(this.tableLayoutPanel1, "tableLayoutPanel1");
            this.tableLayoutPanel1.Controls.Add(this.labelTitle, 0, 0);
            this.tableLayoutPanel1.Controls.Add(this.tableLayoutPanel2, 0, 2);
            this.tableLayoutPanel1.Controls.Add(this.labelTechDescription, 0, 1);
            this.tableLayoutPanel1.Name = "tableLayoutPanel1";
            // 
            // labelTitle
            // 
            resources.ApplyResources(this.labelTitle, "labelTitle");
            this.labelTitle.ForeColor = System.Drawing.Color.White;
            this.labelTitle.Name = "labelTitle";
            // 
            // tableLayoutPanel2
            // 
            resources.ApplyResources(this.tableLayoutPanel2, "tableLayoutPanel2");
            this.tableLayoutPanel2.Controls.Add(this.panel1, 1, 0);
            this.tableLayoutPanel2.Controls.Add(this.pictureBox1, 0, 0);
            this.tableLayoutPanel2.Name = "tableLayoutPanel2";
            // 
            // panel1
            // 
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Controls.Add(this.editStorageTechProperties);
            this.panel1.Name = "panel1";
            this.panel1.Resize += new System.EventHandler(this.Panel1_Resize);
            // 
            // editStorageTechProperties
            // 
            this.editStorageTechProperties.BackColor = System.Drawing.SystemColors.Control;
            this.editStorageTechProperties.ControlMargin = new System.Windows.Forms.Padding(5);
            resources.ApplyResources(this.editStorageTechProperties, "editStorageTechProperties");
            this.editStorageTechProperties.ForeColor = System.Drawing.Color.White;
            this.editStorageTechProperties.Name = "editStorageTechProperties";
            // 
            // pictureBox1
            // 
            this.pictureBox1.Image = GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties.Resources.help_24;
            resources.ApplyResources(this.pictureBox1, "pictureBox1");
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.TabStop = false;
            // 
            // labelTechDescription
            // 
            resources.ApplyResources(this.labelTechDescription, "labelTechDescription");
            this.labelTechDescription.ForeColor = System.Drawing.Color.White;
            this.labelTechDescription.Name = "labelTechDescription";
            // 
            // StorageTechPropertyPage
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.tableLayoutPanel1);
            this.Name = "StorageTechPropertyPage";
            ((System.ComponentModel.ISupportInitialize)(this.errorProvider1)).EndInit();
            this.tableLayoutPanel1.ResumeLayout(false);
            this.tableLayoutPanel1.PerformLayout();
            this.tableLayoutPanel2.ResumeLayout(false);
            this.panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
            this.ResumeLayout(false);
        }

        #endregion

        private GaldaLor.Synergy.Wizard.DoubleBufferedTableLayoutPanel tableLayoutPanel1;
        private System.Windows.Forms.Label labelTitle;
        private GaldaLor.Synergy.Wizard.DoubleBufferedTableLayoutPanel tableLayoutPanel2;
        private System.Windows.Forms.Panel panel1;
        protected System.Windows.Forms.PictureBox pictureBox1;
        protected System.Windows.Forms.Label labelTechDescription;
    }
}
