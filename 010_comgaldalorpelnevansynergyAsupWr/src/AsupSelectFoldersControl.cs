/*
 * A user control in which the user picks a required first folder and an optional second folder of
 * ASUP files. Each folder sits in a read-only text box that a Browse dialog fills and a Clear
 * button empties. Every text change re-runs the folder check, updates that box's message label and
 * raises FoldersChanged, so a host can then ask AreFoldersValid, Folders or the folder properties.
 * All checks go through one AsupFileImporter, and the last browsed location is shared by every
 * instance through a static field.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.IO;
using com.galdalor.pelnevan.synergy.AsupWrangler.Properties;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    public class AsupSelectFoldersControl : UserControl
    {
        public delegate void FoldersChangedHandler(object sender, EventArgs e);

        /// <summary>
        /// Backing delegate for FoldersChanged, filled by the custom add and remove accessors. Both
        /// TextChanged handlers invoke it with the text box, not this control, as sender.
        /// </summary>
        private FoldersChangedHandler ad;
        public event FoldersChangedHandler FoldersChanged
        {
            add { ad += value; }
            remove { ad -= value; }
        }

        /// <summary>
        /// Static, so one remembered start location serves both boxes and every instance of the
        /// control; it stays empty until a browse succeeds.
        /// </summary>
        private static string strDefaultAsupFolder = string.Empty;
        
        public string FirstFolder
        {
            get
            {
                // Yields null rather than the raw text when the folder fails the check, so callers
                // never receive a path without ASUP files.
                return GetValidAsupFolderNameOrNothing(txtFirstFolder.Text);
            }
            set
            {
                // Assigning different text raises TextChanged, so setting this property refreshes
                // the label and fires FoldersChanged just as browsing does.
                txtFirstFolder.Text = value;
            }
        }

        public string SecondFolder
        {
            get
            {
                return GetValidAsupFolderNameOrNothing(txtSecondFolder.Text);
            }
            set
            {
                txtSecondFolder.Text = value;
            }
        }

        public List<string> Folders
        {
            get
            {
                // Holds zero, one or two paths in box order, and an invalid box is skipped. With
                // only the second box valid, the list has a single entry: the second folder.
                List<string> folders = new List<string>(2);

                if (IsValidAsupFolder(txtFirstFolder.Text))
                {
                    folders.Add(txtFirstFolder.Text);
                }

                if (IsValidAsupFolder(txtSecondFolder.Text))
                {
                    folders.Add(txtSecondFolder.Text);
                }

                return folders;
            }
        }

        AsupFileImporter afImporter = new AsupFileImporter();
        
        public AsupSelectFoldersControl()
        {
            InitializeComponent();
        }

        /// <summary>
        /// A valid first folder with an empty second gives true, while a valid first folder with an
        /// invalid second gives false.
        /// </summary>
        public bool AreFoldersValid()
        {
            bool areFoldersValid = false;

            if (IsValidAsupFolder(this.txtFirstFolder.Text))
            {
                if (this.txtSecondFolder.Text.Length <= 0 || IsValidAsupFolder(this.txtSecondFolder.Text))
                {
                    areFoldersValid = true;
                }
            }

            return areFoldersValid;
        }

        private void txtFirstFolder_TextChanged(object sender, EventArgs e)
        {
            this.SetMessageLabelBasedOnTextBox(this.txtFirstFolder, this.lblFirstFolderMessage);
            if (ad != null)
            {
                ad(sender, e);
            }
        }

        private void txtSecondFolder_TextChanged(object sender, EventArgs e)
        {
            this.SetMessageLabelBasedOnTextBox(this.txtSecondFolder, this.lblSecondFolderMessage);
            if (ad != null)
            {
                ad(sender, e);
            }
        }

        private void SetMessageLabelBasedOnTextBox(TextBox txtBox, Label lbl)
        {
            // An empty box shows no message at all, since the second folder is optional and both
            // boxes start empty.
            if (txtBox.Text.Length <= 0)
            {
                lbl.Text = string.Empty;
            }
            else
            {
                lbl.Text = this.IsValidAsupFolder(txtBox.Text) ? Resources.FolderContainsAsupFiles : Resources.FolderDoesntContainAsupFiles;
            }
        }

        private void btnBrowseFirstFolder_Click(object sender, EventArgs e)
        {
            this.BrowseForAsupFolder(this.txtFirstFolder);
        }

        private void btnBrowseSecondFolder_Click(object sender, EventArgs e)
        {
            this.BrowseForAsupFolder(this.txtSecondFolder);
        }

        private void BrowseForAsupFolder(TextBox txtBox)
        {
            FolderBrowserDialog dlgBrowse = new FolderBrowserDialog();

            dlgBrowse.SelectedPath = txtBox.Text;
            dlgBrowse.ShowNewFolderButton = false;
            dlgBrowse.Description = Resources.BrowseAsupFolderDescription;

            // A remembered location replaces the box's current text as the start point, so the
            // dialog opens near the last choice rather than at the path shown.
            if (strDefaultAsupFolder.Length > 0)
            {
                dlgBrowse.SelectedPath = strDefaultAsupFolder;
            }

            if (dlgBrowse.ShowDialog() == DialogResult.OK)
            {
                txtBox.Text = dlgBrowse.SelectedPath;
                DirectoryInfo folder = new DirectoryInfo(dlgBrowse.SelectedPath);

                // Remembers the parent folder: picking C:\logs\a stores C:\logs, so the next
                // browse starts beside it. A drive root has no parent and is stored as it is.
                if (folder.Parent != null)
                {
                    folder = folder.Parent;
                }

                strDefaultAsupFolder = folder.FullName;
            }
        }

        private void btnClearFirstFolder_Click(object sender, EventArgs e)
        {
            this.txtFirstFolder.Text = string.Empty;
        }

        private void btnClearSecondFolder_Click(object sender, EventArgs e)
        {
            this.txtSecondFolder.Text = string.Empty;
        }

        private string GetValidAsupFolderNameOrNothing(string strFolder)
        {
            if (!IsValidAsupFolder(strFolder))
            {
                return null;
            }
            else
            {
                return strFolder;
            }
        }

        private bool IsValidAsupFolder(string strFolder)
        {
            return afImporter.DoesFolderContainAsupFiles(strFolder);
        }

        // Designer support stuff

        private System.ComponentModel.IContainer components;
        private System.Windows.Forms.TableLayoutPanel lytForm;
        private System.Windows.Forms.GroupBox grpSelectFirstAsupFolder;
        private System.Windows.Forms.TableLayoutPanel lytSelectFirstAsupFolder;
        private System.Windows.Forms.GroupBox grpSelectSecondAsupFolder;
        private System.Windows.Forms.TextBox txtFirstFolder;
        private System.Windows.Forms.Button btnBrowseFirstFolder;
        private System.Windows.Forms.Label lblFirstFolderMessage;
        private System.Windows.Forms.TableLayoutPanel lytSelectSecondAsupFolder;
        private System.Windows.Forms.TextBox txtSecondFolder;
        private System.Windows.Forms.Button btnBrowseSecondFolder;
        private System.Windows.Forms.Label lblSecondFolderMessage;
        private System.Windows.Forms.Button btnClearSecondFolder;
        private System.Windows.Forms.Button btnClearFirstFolder;

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null) { components.Dispose(); }
            base.Dispose(disposing);
        }

        /// <summary>
        /// The outer table puts the first group in row 0 and the second in row 2, with a 20-pixel
        /// spacer row between them. Each group's table holds the text box, Browse and Clear in row
        /// 0, with the message label spanning all three columns in row 2.
        /// </summary>
        private void InitializeComponent()
        {
            this.lytForm = new System.Windows.Forms.TableLayoutPanel();
            this.grpSelectFirstAsupFolder = new System.Windows.Forms.GroupBox();
            this.lytSelectFirstAsupFolder = new System.Windows.Forms.TableLayoutPanel();
            this.txtFirstFolder = new System.Windows.Forms.TextBox();
            this.btnBrowseFirstFolder = new System.Windows.Forms.Button();
            this.grpSelectSecondAsupFolder = new System.Windows.Forms.GroupBox();
            this.lblFirstFolderMessage = new System.Windows.Forms.Label();
            this.lytSelectSecondAsupFolder = new System.Windows.Forms.TableLayoutPanel();
            this.txtSecondFolder = new System.Windows.Forms.TextBox();
            this.btnBrowseSecondFolder = new System.Windows.Forms.Button();
            this.lblSecondFolderMessage = new System.Windows.Forms.Label();
            this.btnClearSecondFolder = new System.Windows.Forms.Button();
            this.btnClearFirstFolder = new System.Windows.Forms.Button();
            this.lytForm.SuspendLayout();
            this.grpSelectFirstAsupFolder.SuspendLayout();
            this.lytSelectFirstAsupFolder.SuspendLayout();
            this.grpSelectSecondAsupFolder.SuspendLayout();
            this.lytSelectSecondAsupFolder.SuspendLayout();
            this.SuspendLayout();
            // 
            // lytForm
            // 
            this.lytForm.AutoSize = true;
            this.lytForm.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.lytForm.ColumnCount = 1;
            this.lytForm.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytForm.Controls.Add(this.grpSelectFirstAsupFolder, 0, 0);
            this.lytForm.Controls.Add(this.grpSelectSecondAsupFolder, 0, 2);
            this.lytForm.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lytForm.Location = new System.Drawing.Point(0, 0);
            this.lytForm.Name = "lytForm";
            this.lytForm.RowCount = 3;
            this.lytForm.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytForm.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytForm.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytForm.Size = new System.Drawing.Size(547, 190);
            this.lytForm.TabIndex = 0;
            // 
            // grpSelectFirstAsupFolder
            // 
            this.grpSelectFirstAsupFolder.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
                        | System.Windows.Forms.AnchorStyles.Left)
                        | System.Windows.Forms.AnchorStyles.Right)));
            this.grpSelectFirstAsupFolder.AutoSize = false; // Mono grows an auto-sized group box around its docked table without end
            this.grpSelectFirstAsupFolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.grpSelectFirstAsupFolder.Controls.Add(this.lytSelectFirstAsupFolder);
            this.grpSelectFirstAsupFolder.Location = new System.Drawing.Point(3, 3);
            this.grpSelectFirstAsupFolder.Name = "grpSelectFirstAsupFolder";
            this.grpSelectFirstAsupFolder.Size = new System.Drawing.Size(541, 79);
            this.grpSelectFirstAsupFolder.TabIndex = 0;
            this.grpSelectFirstAsupFolder.TabStop = false;
            this.grpSelectFirstAsupFolder.Text = "Select the folder containing your ASUP files";
            // 
            // lytSelectFirstAsupFolder
            // 
            this.lytSelectFirstAsupFolder.AutoSize = true;
            this.lytSelectFirstAsupFolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.lytSelectFirstAsupFolder.ColumnCount = 3;
            this.lytSelectFirstAsupFolder.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytSelectFirstAsupFolder.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.lytSelectFirstAsupFolder.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.lytSelectFirstAsupFolder.Controls.Add(this.txtFirstFolder, 0, 0);
            this.lytSelectFirstAsupFolder.Controls.Add(this.btnBrowseFirstFolder, 1, 0);
            this.lytSelectFirstAsupFolder.Controls.Add(this.lblFirstFolderMessage, 0, 2);
            this.lytSelectFirstAsupFolder.Controls.Add(this.btnClearFirstFolder, 2, 0);
            this.lytSelectFirstAsupFolder.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lytSelectFirstAsupFolder.Location = new System.Drawing.Point(3, 18);
            this.lytSelectFirstAsupFolder.Name = "lytSelectFirstAsupFolder";
            this.lytSelectFirstAsupFolder.RowCount = 3;
            this.lytSelectFirstAsupFolder.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytSelectFirstAsupFolder.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10F));
            this.lytSelectFirstAsupFolder.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytSelectFirstAsupFolder.Size = new System.Drawing.Size(535, 58);
            this.lytSelectFirstAsupFolder.TabIndex = 0;
            // 
            // txtFirstFolder
            // 
            this.txtFirstFolder.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
            this.txtFirstFolder.Location = new System.Drawing.Point(3, 5);
            this.txtFirstFolder.Name = "txtFirstFolder";
            this.txtFirstFolder.ReadOnly = true;
            this.txtFirstFolder.Size = new System.Drawing.Size(396, 22);
            this.txtFirstFolder.TabIndex = 0;
            this.txtFirstFolder.TextChanged += new System.EventHandler(this.txtFirstFolder_TextChanged);
            // 
            // btnBrowseFirstFolder
            // 
            this.btnBrowseFirstFolder.AutoSize = true;
            this.btnBrowseFirstFolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.btnBrowseFirstFolder.Location = new System.Drawing.Point(405, 3);
            this.btnBrowseFirstFolder.Name = "btnBrowseFirstFolder";
            this.btnBrowseFirstFolder.Size = new System.Drawing.Size(73, 26);
            this.btnBrowseFirstFolder.TabIndex = 1;
            this.btnBrowseFirstFolder.Text = "Browse...";
            this.btnBrowseFirstFolder.UseVisualStyleBackColor = true;
            this.btnBrowseFirstFolder.Click += new System.EventHandler(this.btnBrowseFirstFolder_Click);
            // 
            // grpSelectSecondAsupFolder
            // 
            this.grpSelectSecondAsupFolder.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
                        | System.Windows.Forms.AnchorStyles.Left)
                        | System.Windows.Forms.AnchorStyles.Right)));
            this.grpSelectSecondAsupFolder.AutoSize = false; // Mono grows an auto-sized group box around its docked table without end
            this.grpSelectSecondAsupFolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.grpSelectSecondAsupFolder.Controls.Add(this.lytSelectSecondAsupFolder);
            this.grpSelectSecondAsupFolder.Location = new System.Drawing.Point(3, 108);
            this.grpSelectSecondAsupFolder.Name = "grpSelectSecondAsupFolder";
            this.grpSelectSecondAsupFolder.Size = new System.Drawing.Size(541, 79);
            this.grpSelectSecondAsupFolder.TabIndex = 1;
            this.grpSelectSecondAsupFolder.TabStop = false;
            this.grpSelectSecondAsupFolder.Text = "Select a second folder containing ASUP files (optional)";
            // 
            // lblFirstFolderMessage
            // 
            this.lblFirstFolderMessage.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
            this.lblFirstFolderMessage.AutoSize = true;
            this.lytSelectFirstAsupFolder.SetColumnSpan(this.lblFirstFolderMessage, 3);
            this.lblFirstFolderMessage.Location = new System.Drawing.Point(3, 42);
            this.lblFirstFolderMessage.Name = "lblFirstFolderMessage";
            this.lblFirstFolderMessage.Size = new System.Drawing.Size(529, 16);
            this.lblFirstFolderMessage.TabIndex = 3;
            this.lblFirstFolderMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lytSelectSecondAsupFolder
            // 
            this.lytSelectSecondAsupFolder.AutoSize = true;
            this.lytSelectSecondAsupFolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.lytSelectSecondAsupFolder.ColumnCount = 3;
            this.lytSelectSecondAsupFolder.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytSelectSecondAsupFolder.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.lytSelectSecondAsupFolder.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.lytSelectSecondAsupFolder.Controls.Add(this.txtSecondFolder, 0, 0);
            this.lytSelectSecondAsupFolder.Controls.Add(this.btnBrowseSecondFolder, 1, 0);
            this.lytSelectSecondAsupFolder.Controls.Add(this.lblSecondFolderMessage, 0, 2);
            this.lytSelectSecondAsupFolder.Controls.Add(this.btnClearSecondFolder, 2, 0);
            this.lytSelectSecondAsupFolder.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lytSelectSecondAsupFolder.Location = new System.Drawing.Point(3, 18);
            this.lytSelectSecondAsupFolder.Name = "lytSelectSecondAsupFolder";
            this.lytSelectSecondAsupFolder.RowCount = 3;
            this.lytSelectSecondAsupFolder.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytSelectSecondAsupFolder.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10F));
            this.lytSelectSecondAsupFolder.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytSelectSecondAsupFolder.Size = new System.Drawing.Size(535, 58);
            this.lytSelectSecondAsupFolder.TabIndex = 0;
            // 
            // txtSecondFolder
            // 
            this.txtSecondFolder.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
            this.txtSecondFolder.Location = new System.Drawing.Point(3, 5);
            this.txtSecondFolder.Name = "txtSecondFolder";
            this.txtSecondFolder.ReadOnly = true;
            this.txtSecondFolder.Size = new System.Drawing.Size(396, 22);
            this.txtSecondFolder.TabIndex = 0;
            this.txtSecondFolder.TextChanged += new System.EventHandler(this.txtSecondFolder_TextChanged);
            // 
            // btnBrowseSecondFolder
            // 
            this.btnBrowseSecondFolder.AutoSize = true;
            this.btnBrowseSecondFolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.btnBrowseSecondFolder.Location = new System.Drawing.Point(405, 3);
            this.btnBrowseSecondFolder.Name = "btnBrowseSecondFolder";
            this.btnBrowseSecondFolder.Size = new System.Drawing.Size(73, 26);
            this.btnBrowseSecondFolder.TabIndex = 1;
            this.btnBrowseSecondFolder.Text = "Browse...";
            this.btnBrowseSecondFolder.UseVisualStyleBackColor = true;
            this.btnBrowseSecondFolder.Click += new System.EventHandler(this.btnBrowseSecondFolder_Click);
            // 
            // lblSecondFolderMessage
            // 
            this.lblSecondFolderMessage.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSecondFolderMessage.AutoSize = true;
            this.lytSelectSecondAsupFolder.SetColumnSpan(this.lblSecondFolderMessage, 3);
            this.lblSecondFolderMessage.Location = new System.Drawing.Point(3, 42);
            this.lblSecondFolderMessage.Name = "lblSecondFolderMessage";
            this.lblSecondFolderMessage.Size = new System.Drawing.Size(529, 16);
            this.lblSecondFolderMessage.TabIndex = 3;
            this.lblSecondFolderMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // btnClearSecondFolder
            // 
            this.btnClearSecondFolder.AutoSize = true;
            this.btnClearSecondFolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.btnClearSecondFolder.Location = new System.Drawing.Point(484, 3);
            this.btnClearSecondFolder.Name = "btnClearSecondFolder";
            this.btnClearSecondFolder.Size = new System.Drawing.Size(48, 26);
            this.btnClearSecondFolder.TabIndex = 2;
            this.btnClearSecondFolder.Text = "Clear";
            this.btnClearSecondFolder.UseVisualStyleBackColor = true;
            this.btnClearSecondFolder.Click += new System.EventHandler(this.btnClearSecondFolder_Click);
            // 
            // btnClearFirstFolder
            // 
            this.btnClearFirstFolder.AutoSize = true;
            this.btnClearFirstFolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.btnClearFirstFolder.Location = new System.Drawing.Point(484, 3);
            this.btnClearFirstFolder.Name = "btnClearFirstFolder";
            this.btnClearFirstFolder.Size = new System.Drawing.Size(48, 26);
            this.btnClearFirstFolder.TabIndex = 2;
            this.btnClearFirstFolder.Text = "Clear";
            this.btnClearFirstFolder.UseVisualStyleBackColor = true;
            this.btnClearFirstFolder.Click += new System.EventHandler(this.btnClearFirstFolder_Click);
            // 
            // AsupSelectFoldersControl
            // 
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.lytForm);
            this.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Name = "AsupSelectFoldersControl";
            this.Size = new System.Drawing.Size(547, 190);
            this.lytForm.ResumeLayout(false);
            this.lytForm.PerformLayout();
            this.grpSelectFirstAsupFolder.ResumeLayout(false);
            this.grpSelectFirstAsupFolder.PerformLayout();
            this.lytSelectFirstAsupFolder.ResumeLayout(false);
            this.lytSelectFirstAsupFolder.PerformLayout();
            this.grpSelectSecondAsupFolder.ResumeLayout(false);
            this.grpSelectSecondAsupFolder.PerformLayout();
            this.lytSelectSecondAsupFolder.ResumeLayout(false);
            this.lytSelectSecondAsupFolder.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    } // class AsupSelectFoldersControl
} // namespace
