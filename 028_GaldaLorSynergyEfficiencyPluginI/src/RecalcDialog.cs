/*
 * Shows a fixed-size dialog with no control box and no taskbar entry, so the user cannot close it;
 * its label text and the form's layout are loaded from the form's resources.
 */
using System.ComponentModel;
using System.Windows.Forms;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public class RecalcDialog : Form
    {
        private IContainer components;
        private Label label1;

        public RecalcDialog()
        {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if ((disposing) && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            ComponentResourceManager resources = new ComponentResourceManager(typeof (RecalcDialog));
            this.label1 = new Label();
            SuspendLayout();
            // 
            // label1
            // 
            resources.ApplyResources(this.label1, "label1");
            this.label1.Name = "label1";
            // 
            // RecalcDialog
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = AutoScaleMode.Font;
            this.ControlBox = false;
            this.Controls.Add(this.label1);
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.Name = "RecalcDialog";
            this.ShowInTaskbar = false;
            ResumeLayout(false);
            PerformLayout();
        }
    }
}
