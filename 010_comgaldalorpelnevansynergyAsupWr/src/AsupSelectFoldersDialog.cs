/*
 * A modal dialog that hosts the folder-selection control and returns the chosen folders through
 * Folders. Each time the folders change, the OK button is enabled or disabled according to whether
 * the control reports them as valid. OK and Cancel close the dialog with the matching DialogResult
 * and are also bound to Enter and Escape.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace com.galdalor.pelnevan.synergy.AsupWrangler {
    public class AsupSelectFoldersDialog: Form {
        private IContainer components;
        private AsupSelectFoldersControl asupSelectFoldersControl1;
        private TableLayoutPanel lytForm;
        private Button btnOK;
        private Button btnCancel;

        public AsupSelectFoldersDialog()
        {
            InitializeComponent();
        }

        public List<string> Folders { get { return asupSelectFoldersControl1.Folders; } }

        private void asupSelectFoldersControl1_FoldersChanged(object sender, System.EventArgs e)
        {
            btnOK.Enabled = asupSelectFoldersControl1.AreFoldersValid();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.asupSelectFoldersControl1 = new AsupSelectFoldersControl();
            this.lytForm = new TableLayoutPanel();
            this.btnOK = new Button();
            this.btnCancel = new Button();
            this.lytForm.SuspendLayout();
            this.SuspendLayout();

            this.asupSelectFoldersControl1.Anchor = ((AnchorStyles)((((AnchorStyles.Top | AnchorStyles.Bottom)
                | AnchorStyles.Left)
                | AnchorStyles.Right)));
            this.asupSelectFoldersControl1.AutoSize = true;
            this.asupSelectFoldersControl1.AutoSizeMode = AutoSizeMode.GrowAndShrink;
            this.lytForm.SetColumnSpan(this.asupSelectFoldersControl1, 3);
            this.asupSelectFoldersControl1.FirstFolder = null;
            this.asupSelectFoldersControl1.Font = new Font("Arial", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.asupSelectFoldersControl1.Location = new Point(3, 3);
            this.asupSelectFoldersControl1.Name = "asupSelectFoldersControl1";
            this.asupSelectFoldersControl1.SecondFolder = null;
            this.asupSelectFoldersControl1.Size = new Size(574, 190);
            this.asupSelectFoldersControl1.TabIndex = 0;
            this.asupSelectFoldersControl1.FoldersChanged += new AsupSelectFoldersControl.FoldersChangedHandler(this.asupSelectFoldersControl1_FoldersChanged);

            this.lytForm.AutoSize = true;
            this.lytForm.AutoSizeMode = AutoSizeMode.GrowAndShrink;
            this.lytForm.ColumnCount = 3;
            this.lytForm.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 50F));
            this.lytForm.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 20F));
            this.lytForm.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 50F));
            this.lytForm.Controls.Add(this.asupSelectFoldersControl1, 0, 0);
            this.lytForm.Controls.Add(this.btnOK, 0, 2);
            this.lytForm.Controls.Add(this.btnCancel, 2, 2);
            this.lytForm.Dock = DockStyle.Fill;
            this.lytForm.Location = new Point(0, 0);
            this.lytForm.Name = "lytForm";
            this.lytForm.RowCount = 3;
            this.lytForm.RowStyles.Add(new RowStyle());
            this.lytForm.RowStyles.Add(new RowStyle(SizeType.Absolute, 20F));
            this.lytForm.RowStyles.Add(new RowStyle());
            this.lytForm.Size = new Size(580, 262);
            this.lytForm.TabIndex = 0;

            this.btnOK.Anchor = ((AnchorStyles)((AnchorStyles.Bottom | AnchorStyles.Right)));
            this.btnOK.AutoSize = true;
            this.btnOK.AutoSizeMode = AutoSizeMode.GrowAndShrink;
            this.btnOK.DialogResult = DialogResult.OK;
            this.btnOK.Location = new Point(240, 233);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new Size(37, 26);
            this.btnOK.TabIndex = 1;
            this.btnOK.Text = "OK";
            this.btnOK.UseVisualStyleBackColor = true;

            this.btnCancel.Anchor = ((AnchorStyles)((AnchorStyles.Bottom | AnchorStyles.Left)));
            this.btnCancel.AutoSize = true;
            this.btnCancel.AutoSizeMode = AutoSizeMode.GrowAndShrink;
            this.btnCancel.DialogResult = DialogResult.Cancel;
            this.btnCancel.Location = new Point(303, 233);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new Size(58, 26);
            this.btnCancel.TabIndex = 2;
            this.btnCancel.Text = "Cancel";
            this.btnCancel.UseVisualStyleBackColor = true;

            this.AcceptButton = this.btnOK;
            this.AutoScaleMode = AutoScaleMode.None;
            this.CancelButton = this.btnCancel;
            this.ClientSize = new Size(580, 262);
            this.Controls.Add(this.lytForm);
            this.Font = new Font("Arial", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "AsupSelectFoldersDialog";
            this.Text = "Select ASUP Folders";
            this.lytForm.ResumeLayout(false);
            this.lytForm.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
