using System;
using System.ComponentModel;
using com.galdalor.pelnevan.synergy.plugins.importer.Properties;
using System.Drawing;
using System.Windows.Forms;
using com.galdalor.pelnevan.synergy.AsupWrangler;
using com.galdalor.pelnevan.synergy.pluginAPI;

namespace com.galdalor.pelnevan.synergy.plugins.importer
{
    partial class ImporterForm : SynergyForm
    {
        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null)) {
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
            this.asupSearchAndParseControl1 = new AsupSearchAndParseControl();
            this.SuspendLayout();
            // 
            // asupSearchAndParseControl1
            // 
            this.asupSearchAndParseControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.asupSearchAndParseControl1.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.asupSearchAndParseControl1.Location = new System.Drawing.Point(0, 0);
            this.asupSearchAndParseControl1.Name = "asupSearchAndParseControl1";
            this.asupSearchAndParseControl1.SearchEnabled = false;
            this.asupSearchAndParseControl1.Size = new System.Drawing.Size(777, 359);
            this.asupSearchAndParseControl1.TabIndex = 1;
            this.asupSearchAndParseControl1.ResultsAccepted += new EventHandler<AsupSearchAndParseControl.ResultsAcceptedEventArgs>(AsupSearchAndParseControl_ResultsAccepted);
            // 
            // ImporterForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
	    this.BackColor = System.Drawing.SystemColors.Window;
            this.ClientSize = new System.Drawing.Size(777, 359);
            this.Controls.Add(this.asupSearchAndParseControl1);
            this.Name = "ImporterForm";
            this.TabText = "frmImporter";
            this.Text = "frmImporter";
            this.Load += new EventHandler(ImporterForm_Load);
            this.ResumeLayout(false);

        }

        #endregion
    }
}
