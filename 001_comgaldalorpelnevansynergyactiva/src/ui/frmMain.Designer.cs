using com.galdalor.pelnevan.synergy.activationCleanupTool.util;
namespace com.galdalor.pelnevan.synergy.activationCleanupTool.ui
{
    partial class frmMain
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmMain));
            this.lytMain = new System.Windows.Forms.TableLayoutPanel();
            this.btnBack = new System.Windows.Forms.Button();
            this.btnNext = new System.Windows.Forms.Button();
            this.btnExit = new System.Windows.Forms.Button();
            this.pbLeft = new System.Windows.Forms.PictureBox();
            this.pnlBorder = new System.Windows.Forms.Panel();
            this.pnlSeparator = new System.Windows.Forms.Panel();
            this.tcMain = new com.galdalor.pelnevan.synergy.activationCleanupTool.TabControlEx();
            this.tabWelcome = new System.Windows.Forms.TabPage();
            this.lytWelcome = new System.Windows.Forms.TableLayoutPanel();
            this.lblWelcome = new System.Windows.Forms.Label();
            this.lblWelcomeWarning = new System.Windows.Forms.Label();
            this.chkWelcomeAgree = new System.Windows.Forms.CheckBox();
            this.lblWarningExit = new System.Windows.Forms.Label();
            this.tabSelectAction = new System.Windows.Forms.TabPage();
            this.lytSelectAction = new System.Windows.Forms.TableLayoutPanel();
            this.lblSelectAction = new System.Windows.Forms.Label();
            this.radBackup = new System.Windows.Forms.RadioButton();
            this.radRestore = new System.Windows.Forms.RadioButton();
            this.radDelete = new System.Windows.Forms.RadioButton();
            this.tabBackup = new System.Windows.Forms.TabPage();
            this.lytBackup = new System.Windows.Forms.TableLayoutPanel();
            this.lblBackupTitle = new System.Windows.Forms.Label();
            this.lblBackupInstructions = new System.Windows.Forms.Label();
            this.lblBackupFolder = new System.Windows.Forms.Label();
            this.txtBackupFolder = new System.Windows.Forms.TextBox();
            this.btnBackupBrowse = new System.Windows.Forms.Button();
            this.tabRestore = new System.Windows.Forms.TabPage();
            this.lytRestore = new System.Windows.Forms.TableLayoutPanel();
            this.lblRestoreTitle = new System.Windows.Forms.Label();
            this.lblRestoreInstructions = new System.Windows.Forms.Label();
            this.lblRestoreFolder = new System.Windows.Forms.Label();
            this.txtRestoreFolder = new System.Windows.Forms.TextBox();
            this.btnBrowseRestore = new System.Windows.Forms.Button();
            this.tabDelete = new System.Windows.Forms.TabPage();
            this.tabFinished = new System.Windows.Forms.TabPage();
            this.lytFinished = new System.Windows.Forms.TableLayoutPanel();
            this.lblFinishedTitle = new System.Windows.Forms.Label();
            this.lblFinishedMessage = new System.Windows.Forms.Label();
            this.lblFinsihedExitMessage = new System.Windows.Forms.Label();
            this.lblFinishedLogFile = new System.Windows.Forms.Label();
            this.tabFindSynergy = new System.Windows.Forms.TabPage();
            this.lytFindSynergy = new System.Windows.Forms.TableLayoutPanel();
            this.lblFindSynergyTitle = new System.Windows.Forms.Label();
            this.lblFindSynergyInstructions = new System.Windows.Forms.Label();
            this.lblSynergyFolder = new System.Windows.Forms.Label();
            this.txtSynergyFolder = new System.Windows.Forms.TextBox();
            this.btnBrowseSynergyFolder = new System.Windows.Forms.Button();
            this.lblFindSyneryWarning = new System.Windows.Forms.Label();
            this.lytDelete = new System.Windows.Forms.TableLayoutPanel();
            this.lblDeleteTitle = new System.Windows.Forms.Label();
            this.lblDeleteWarning = new System.Windows.Forms.Label();
            this.lblDeleteWarning2 = new System.Windows.Forms.Label();
            this.chkConfirmDelete = new System.Windows.Forms.CheckBox();
            this.lytMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pbLeft)).BeginInit();
            this.pnlBorder.SuspendLayout();
            this.tcMain.SuspendLayout();
            this.tabWelcome.SuspendLayout();
            this.lytWelcome.SuspendLayout();
            this.tabSelectAction.SuspendLayout();
            this.lytSelectAction.SuspendLayout();
            this.tabBackup.SuspendLayout();
            this.lytBackup.SuspendLayout();
            this.tabRestore.SuspendLayout();
            this.lytRestore.SuspendLayout();
            this.tabDelete.SuspendLayout();
            this.tabFinished.SuspendLayout();
            this.lytFinished.SuspendLayout();
            this.tabFindSynergy.SuspendLayout();
            this.lytFindSynergy.SuspendLayout();
            this.lytDelete.SuspendLayout();
            this.SuspendLayout();
            // 
            // lytMain
            // 
            this.lytMain.AutoSize = true;
            this.lytMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.lytMain.ColumnCount = 5;
            this.lytMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.lytMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.lytMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.lytMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.lytMain.Controls.Add(this.btnBack, 2, 2);
            this.lytMain.Controls.Add(this.btnNext, 3, 2);
            this.lytMain.Controls.Add(this.btnExit, 4, 2);
            this.lytMain.Controls.Add(this.pbLeft, 0, 0);
            this.lytMain.Controls.Add(this.pnlBorder, 1, 0);
            this.lytMain.Controls.Add(this.pnlSeparator, 0, 1);
            this.lytMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lytMain.Location = new System.Drawing.Point(0, 0);
            this.lytMain.Name = "lytMain";
            this.lytMain.RowCount = 3;
            this.lytMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 9F));
            this.lytMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytMain.Size = new System.Drawing.Size(692, 522);
            this.lytMain.TabIndex = 0;
            // 
            // btnBack
            // 
            this.btnBack.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
            this.btnBack.AutoSize = true;
            this.btnBack.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnBack.Location = new System.Drawing.Point(502, 484);
            this.btnBack.Margin = new System.Windows.Forms.Padding(10);
            this.btnBack.Name = "btnBack";
            this.btnBack.Size = new System.Drawing.Size(51, 28);
            this.btnBack.TabIndex = 1;
            this.btnBack.Text = "Back";
            this.btnBack.UseVisualStyleBackColor = false;
            this.btnBack.Click += new System.EventHandler(this.btnBack_Click);
            // 
            // btnNext
            // 
            this.btnNext.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
            this.btnNext.AutoSize = true;
            this.btnNext.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnNext.Location = new System.Drawing.Point(573, 484);
            this.btnNext.Margin = new System.Windows.Forms.Padding(10);
            this.btnNext.Name = "btnNext";
            this.btnNext.Size = new System.Drawing.Size(47, 28);
            this.btnNext.TabIndex = 2;
            this.btnNext.Text = "Next";
            this.btnNext.UseVisualStyleBackColor = true;
            this.btnNext.Click += new System.EventHandler(this.btnNext_Click);
            // 
            // btnExit
            // 
            this.btnExit.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
            this.btnExit.AutoSize = true;
            this.btnExit.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnExit.Location = new System.Drawing.Point(640, 484);
            this.btnExit.Margin = new System.Windows.Forms.Padding(10);
            this.btnExit.Name = "btnExit";
            this.btnExit.Size = new System.Drawing.Size(42, 28);
            this.btnExit.TabIndex = 3;
            this.btnExit.Text = "Exit";
            this.btnExit.UseVisualStyleBackColor = true;
            this.btnExit.Click += new System.EventHandler(this.btnExit_Click);
            // 
            // pbLeft
            // 
            this.pbLeft.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
            this.pbLeft.BackColor = System.Drawing.Color.Transparent;
            this.pbLeft.Image = global::com.galdalor.pelnevan.synergy.activationCleanupTool.Properties.Resources.IMG_ROPE;
            this.pbLeft.Location = new System.Drawing.Point(3, 21);
            this.pbLeft.Name = "pbLeft";
            this.pbLeft.Size = new System.Drawing.Size(149, 422);
            this.pbLeft.TabIndex = 3;
            this.pbLeft.TabStop = false;
            // 
            // pnlBorder
            // 
            this.pnlBorder.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | (System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
            this.pnlBorder.AutoSize = true;
            this.pnlBorder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.pnlBorder.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            this.lytMain.SetColumnSpan(this.pnlBorder, 4);
            this.pnlBorder.Controls.Add(this.tcMain);
            this.pnlBorder.Location = new System.Drawing.Point(158, 3);
            this.pnlBorder.Name = "pnlBorder";
            this.pnlBorder.Padding = new System.Windows.Forms.Padding(3);
            this.pnlBorder.Size = new System.Drawing.Size(531, 459);
            this.pnlBorder.TabIndex = 4;
            // 
            // pnlSeparator
            // 
            this.pnlSeparator.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | (System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
            this.pnlSeparator.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(133)))), ((int)(((byte)(255)))));
            this.lytMain.SetColumnSpan(this.pnlSeparator, 5);
            this.pnlSeparator.Location = new System.Drawing.Point(3, 468);
            this.pnlSeparator.Name = "pnlSeparator";
            this.pnlSeparator.Size = new System.Drawing.Size(686, 3);
            this.pnlSeparator.TabIndex = 5;
            // 
            // tcMain
            // 
            this.tcMain.Controls.Add(this.tabWelcome);
            this.tcMain.Controls.Add(this.tabSelectAction);
            this.tcMain.Controls.Add(this.tabBackup);
            this.tcMain.Controls.Add(this.tabRestore);
            this.tcMain.Controls.Add(this.tabDelete);
            this.tcMain.Controls.Add(this.tabFinished);
            this.tcMain.Controls.Add(this.tabFindSynergy);
            this.tcMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tcMain.ItemSize = new System.Drawing.Size(1, 1);
            this.tcMain.Location = new System.Drawing.Point(3, 3);
            this.tcMain.Margin = new System.Windows.Forms.Padding(10);
            this.tcMain.Name = "tcMain";
            this.tcMain.SelectedIndex = 0;
            this.tcMain.ShowTabs = false;
            this.tcMain.Size = new System.Drawing.Size(525, 453);
            this.tcMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed;
            this.tcMain.TabIndex = 0;
            this.tcMain.TabLabels = null;
            this.tcMain.SelectedIndexChanged += new System.EventHandler(this.tcMain_SelectedIndexChanged);
            // 
            // tabWelcome
            // 
            this.tabWelcome.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            this.tabWelcome.Controls.Add(this.lytWelcome);
            this.tabWelcome.Location = new System.Drawing.Point(0, 0);
            this.tabWelcome.Name = "tabWelcome";
            this.tabWelcome.Padding = new System.Windows.Forms.Padding(3);
            this.tabWelcome.Size = new System.Drawing.Size(525, 453);
            this.tabWelcome.TabIndex = 0;
            this.tabWelcome.Text = "Welcome";
            // 
            // lytWelcome
            // 
            this.lytWelcome.AutoSize = true;
            this.lytWelcome.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.lytWelcome.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            this.lytWelcome.ColumnCount = 1;
            this.lytWelcome.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytWelcome.Controls.Add(this.lblWelcome, 0, 1);
            this.lytWelcome.Controls.Add(this.lblWelcomeWarning, 0, 3);
            this.lytWelcome.Controls.Add(this.chkWelcomeAgree, 0, 7);
            this.lytWelcome.Controls.Add(this.lblWarningExit, 0, 5);
            this.lytWelcome.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lytWelcome.Location = new System.Drawing.Point(3, 3);
            this.lytWelcome.Margin = new System.Windows.Forms.Padding(0);
            this.lytWelcome.Name = "lytWelcome";
            this.lytWelcome.RowCount = 9;
            this.lytWelcome.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytWelcome.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytWelcome.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytWelcome.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytWelcome.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytWelcome.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytWelcome.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytWelcome.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytWelcome.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytWelcome.Size = new System.Drawing.Size(519, 447);
            this.lytWelcome.TabIndex = 0;
            // 
            // lblWelcome
            // 
            this.lblWelcome.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblWelcome.AutoSize = true;
            this.lblWelcome.Location = new System.Drawing.Point(3, 20);
            this.lblWelcome.Name = "lblWelcome";
            this.lblWelcome.Size = new System.Drawing.Size(513, 64);
            this.lblWelcome.TabIndex = 0;
            this.lblWelcome.Text = resources.GetString("lblWelcome.Text");
            this.lblWelcome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblWelcomeWarning
            // 
            this.lblWelcomeWarning.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblWelcomeWarning.AutoSize = true;
            this.lblWelcomeWarning.Location = new System.Drawing.Point(3, 104);
            this.lblWelcomeWarning.Name = "lblWelcomeWarning";
            this.lblWelcomeWarning.Size = new System.Drawing.Size(513, 48);
            this.lblWelcomeWarning.TabIndex = 1;
            this.lblWelcomeWarning.Text = "You should only use this wizard when directed to by technical support.  This wiza" +
                "rd will render your copy of GaldaLor Synergy unusable until new license keys are o" +
                "btained.";
            this.lblWelcomeWarning.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // chkWelcomeAgree
            // 
            this.chkWelcomeAgree.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.chkWelcomeAgree.AutoSize = true;
            this.chkWelcomeAgree.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.chkWelcomeAgree.Location = new System.Drawing.Point(3, 243);
            this.chkWelcomeAgree.Name = "chkWelcomeAgree";
            this.chkWelcomeAgree.Size = new System.Drawing.Size(513, 181);
            this.chkWelcomeAgree.TabIndex = 3;
            this.chkWelcomeAgree.Text = "By checking this box, I acknowledge that am running this tool because I have been" +
                " instructed to do so by technical support.  I understand the implications of ru" +
                "nning this tool.";
            this.chkWelcomeAgree.UseVisualStyleBackColor = true;
            this.chkWelcomeAgree.CheckedChanged += new System.EventHandler(this.chkWelcomeAgree_CheckedChanged);
            // 
            // lblWarningExit
            // 
            this.lblWarningExit.AutoSize = true;
            this.lblWarningExit.Location = new System.Drawing.Point(3, 172);
            this.lblWarningExit.Name = "lblWarningExit";
            this.lblWarningExit.Size = new System.Drawing.Size(499, 48);
            this.lblWarningExit.TabIndex = 2;
            this.lblWarningExit.Text = "If you have not been instructed by technical support to run this program, YOU SHO" +
                "ULD EXIT IMMEDIATELY by clicking the Exit button at the bottom of the window!";
            // 
            // tabSelectAction
            // 
            this.tabSelectAction.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            this.tabSelectAction.Controls.Add(this.lytSelectAction);
            this.tabSelectAction.Location = new System.Drawing.Point(0, 0);
            this.tabSelectAction.Name = "tabSelectAction";
            this.tabSelectAction.Padding = new System.Windows.Forms.Padding(3);
            this.tabSelectAction.Size = new System.Drawing.Size(525, 453);
            this.tabSelectAction.TabIndex = 1;
            this.tabSelectAction.Text = "Select Action";
            // 
            // lytSelectAction
            // 
            this.lytSelectAction.ColumnCount = 1;
            this.lytSelectAction.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytSelectAction.Controls.Add(this.lblSelectAction, 0, 1);
            this.lytSelectAction.Controls.Add(this.radBackup, 0, 3);
            this.lytSelectAction.Controls.Add(this.radRestore, 0, 4);
            this.lytSelectAction.Controls.Add(this.radDelete, 0, 5);
            this.lytSelectAction.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lytSelectAction.Location = new System.Drawing.Point(3, 3);
            this.lytSelectAction.Margin = new System.Windows.Forms.Padding(0);
            this.lytSelectAction.Name = "lytSelectAction";
            this.lytSelectAction.RowCount = 7;
            this.lytSelectAction.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytSelectAction.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytSelectAction.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytSelectAction.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytSelectAction.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytSelectAction.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytSelectAction.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytSelectAction.Size = new System.Drawing.Size(519, 447);
            this.lytSelectAction.TabIndex = 0;
            // 
            // lblSelectAction
            // 
            this.lblSelectAction.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSelectAction.AutoSize = true;
            this.lblSelectAction.Font = new System.Drawing.Font("Arial", 18F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSelectAction.Location = new System.Drawing.Point(3, 20);
            this.lblSelectAction.Name = "lblSelectAction";
            this.lblSelectAction.Size = new System.Drawing.Size(513, 27);
            this.lblSelectAction.TabIndex = 0;
            this.lblSelectAction.Text = "What would you like to do?";
            // 
            // radBackup
            // 
            this.radBackup.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.radBackup.AutoSize = true;
            this.radBackup.Checked = true;
            this.radBackup.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.radBackup.Location = new System.Drawing.Point(3, 77);
            this.radBackup.Margin = new System.Windows.Forms.Padding(3, 10, 3, 10);
            this.radBackup.Name = "radBackup";
            this.radBackup.Size = new System.Drawing.Size(513, 20);
            this.radBackup.TabIndex = 1;
            this.radBackup.TabStop = true;
            this.radBackup.Text = "Back up my activation files";
            this.radBackup.UseVisualStyleBackColor = true;
            // 
            // radRestore
            // 
            this.radRestore.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.radRestore.AutoSize = true;
            this.radRestore.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.radRestore.Location = new System.Drawing.Point(3, 117);
            this.radRestore.Margin = new System.Windows.Forms.Padding(3, 10, 3, 10);
            this.radRestore.Name = "radRestore";
            this.radRestore.Size = new System.Drawing.Size(513, 20);
            this.radRestore.TabIndex = 2;
            this.radRestore.Text = "Restore activation files that I previously backed up";
            this.radRestore.UseVisualStyleBackColor = true;
            // 
            // radDelete
            // 
            this.radDelete.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.radDelete.AutoSize = true;
            this.radDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.radDelete.Location = new System.Drawing.Point(3, 157);
            this.radDelete.Margin = new System.Windows.Forms.Padding(3, 10, 3, 10);
            this.radDelete.Name = "radDelete";
            this.radDelete.Size = new System.Drawing.Size(513, 20);
            this.radDelete.TabIndex = 3;
            this.radDelete.Text = "Delete my GaldaLor Synergy activation files";
            this.radDelete.UseVisualStyleBackColor = true;
            // 
            // tabBackup
            // 
            this.tabBackup.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            this.tabBackup.Controls.Add(this.lytBackup);
            this.tabBackup.Location = new System.Drawing.Point(0, 0);
            this.tabBackup.Name = "tabBackup";
            this.tabBackup.Size = new System.Drawing.Size(525, 453);
            this.tabBackup.TabIndex = 2;
            this.tabBackup.Text = "Backup";
            // 
            // lytBackup
            // 
            this.lytBackup.ColumnCount = 2;
            this.lytBackup.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytBackup.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.lytBackup.Controls.Add(this.lblBackupTitle, 0, 1);
            this.lytBackup.Controls.Add(this.lblBackupInstructions, 0, 3);
            this.lytBackup.Controls.Add(this.lblBackupFolder, 0, 5);
            this.lytBackup.Controls.Add(this.txtBackupFolder, 0, 6);
            this.lytBackup.Controls.Add(this.btnBackupBrowse, 1, 7);
            this.lytBackup.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lytBackup.Location = new System.Drawing.Point(0, 0);
            this.lytBackup.Name = "lytBackup";
            this.lytBackup.RowCount = 11;
            this.lytBackup.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytBackup.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytBackup.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytBackup.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytBackup.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytBackup.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytBackup.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytBackup.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytBackup.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytBackup.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytBackup.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytBackup.Size = new System.Drawing.Size(525, 453);
            this.lytBackup.TabIndex = 0;
            // 
            // lblBackupTitle
            // 
            this.lblBackupTitle.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblBackupTitle.AutoSize = true;
            this.lytBackup.SetColumnSpan(this.lblBackupTitle, 2);
            this.lblBackupTitle.Font = new System.Drawing.Font("Arial", 18F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblBackupTitle.Location = new System.Drawing.Point(3, 20);
            this.lblBackupTitle.Name = "lblBackupTitle";
            this.lblBackupTitle.Size = new System.Drawing.Size(519, 27);
            this.lblBackupTitle.TabIndex = 1;
            this.lblBackupTitle.Text = "Backup your activation files";
            // 
            // lblBackupInstructions
            // 
            this.lblBackupInstructions.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblBackupInstructions.AutoSize = true;
            this.lytBackup.SetColumnSpan(this.lblBackupInstructions, 2);
            this.lblBackupInstructions.Location = new System.Drawing.Point(3, 67);
            this.lblBackupInstructions.Name = "lblBackupInstructions";
            this.lblBackupInstructions.Size = new System.Drawing.Size(519, 32);
            this.lblBackupInstructions.TabIndex = 2;
            this.lblBackupInstructions.Text = "Select the folder in which to save your current activation files.  Any existing a" +
                "ctivation files in the selected folder will be overwritten.";
            // 
            // lblBackupFolder
            // 
            this.lblBackupFolder.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblBackupFolder.AutoSize = true;
            this.lytBackup.SetColumnSpan(this.lblBackupFolder, 2);
            this.lblBackupFolder.Location = new System.Drawing.Point(3, 119);
            this.lblBackupFolder.Name = "lblBackupFolder";
            this.lblBackupFolder.Size = new System.Drawing.Size(519, 16);
            this.lblBackupFolder.TabIndex = 3;
            this.lblBackupFolder.Text = "Folder:";
            // 
            // txtBackupFolder
            // 
            this.txtBackupFolder.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.txtBackupFolder.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            this.lytBackup.SetColumnSpan(this.txtBackupFolder, 2);
            this.txtBackupFolder.ForeColor = System.Drawing.Color.White;
            this.txtBackupFolder.Location = new System.Drawing.Point(3, 138);
            this.txtBackupFolder.Name = "txtBackupFolder";
            this.txtBackupFolder.ReadOnly = true;
            this.txtBackupFolder.Size = new System.Drawing.Size(519, 24);
            this.txtBackupFolder.TabIndex = 4;
            // 
            // btnBackupBrowse
            // 
            this.btnBackupBrowse.AutoSize = true;
            this.btnBackupBrowse.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.btnBackupBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnBackupBrowse.Location = new System.Drawing.Point(444, 168);
            this.btnBackupBrowse.Name = "btnBackupBrowse";
            this.btnBackupBrowse.Size = new System.Drawing.Size(78, 28);
            this.btnBackupBrowse.TabIndex = 5;
            this.btnBackupBrowse.Text = "Browse...";
            this.btnBackupBrowse.UseVisualStyleBackColor = true;
            this.btnBackupBrowse.Click += new System.EventHandler(this.btnBackupBrowse_Click);
            // 
            // tabRestore
            // 
            this.tabRestore.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            this.tabRestore.Controls.Add(this.lytRestore);
            this.tabRestore.Location = new System.Drawing.Point(0, 0);
            this.tabRestore.Name = "tabRestore";
            this.tabRestore.Size = new System.Drawing.Size(525, 453);
            this.tabRestore.TabIndex = 3;
            this.tabRestore.Text = "Restore";
            // 
            // lytRestore
            // 
            this.lytRestore.ColumnCount = 2;
            this.lytRestore.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytRestore.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.lytRestore.Controls.Add(this.lblRestoreTitle, 0, 1);
            this.lytRestore.Controls.Add(this.lblRestoreInstructions, 0, 3);
            this.lytRestore.Controls.Add(this.lblRestoreFolder, 0, 5);
            this.lytRestore.Controls.Add(this.txtRestoreFolder, 0, 6);
            this.lytRestore.Controls.Add(this.btnBrowseRestore, 1, 7);
            this.lytRestore.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lytRestore.Location = new System.Drawing.Point(0, 0);
            this.lytRestore.Name = "lytRestore";
            this.lytRestore.RowCount = 11;
            this.lytRestore.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytRestore.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytRestore.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytRestore.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytRestore.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytRestore.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytRestore.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytRestore.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytRestore.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytRestore.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytRestore.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytRestore.Size = new System.Drawing.Size(525, 453);
            this.lytRestore.TabIndex = 1;
            // 
            // lblRestoreTitle
            // 
            this.lblRestoreTitle.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblRestoreTitle.AutoSize = true;
            this.lytRestore.SetColumnSpan(this.lblRestoreTitle, 2);
            this.lblRestoreTitle.Font = new System.Drawing.Font("Arial", 18F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblRestoreTitle.Location = new System.Drawing.Point(3, 20);
            this.lblRestoreTitle.Name = "lblRestoreTitle";
            this.lblRestoreTitle.Size = new System.Drawing.Size(519, 27);
            this.lblRestoreTitle.TabIndex = 1;
            this.lblRestoreTitle.Text = "Restore your activation files";
            // 
            // lblRestoreInstructions
            // 
            this.lblRestoreInstructions.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblRestoreInstructions.AutoSize = true;
            this.lytRestore.SetColumnSpan(this.lblRestoreInstructions, 2);
            this.lblRestoreInstructions.Location = new System.Drawing.Point(3, 67);
            this.lblRestoreInstructions.Name = "lblRestoreInstructions";
            this.lblRestoreInstructions.Size = new System.Drawing.Size(519, 32);
            this.lblRestoreInstructions.TabIndex = 2;
            this.lblRestoreInstructions.Text = "Select the folder in which you previously saved your activation files.  Any exist" +
                "ing activation files in your GaldaLor Synergy folder will be overwritten.";
            // 
            // lblRestoreFolder
            // 
            this.lblRestoreFolder.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblRestoreFolder.AutoSize = true;
            this.lytRestore.SetColumnSpan(this.lblRestoreFolder, 2);
            this.lblRestoreFolder.Location = new System.Drawing.Point(3, 119);
            this.lblRestoreFolder.Name = "lblRestoreFolder";
            this.lblRestoreFolder.Size = new System.Drawing.Size(519, 16);
            this.lblRestoreFolder.TabIndex = 3;
            this.lblRestoreFolder.Text = "Folder:";
            // 
            // txtRestoreFolder
            // 
            this.txtRestoreFolder.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.txtRestoreFolder.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            this.lytRestore.SetColumnSpan(this.txtRestoreFolder, 2);
            this.txtRestoreFolder.ForeColor = System.Drawing.Color.White;
            this.txtRestoreFolder.Location = new System.Drawing.Point(3, 138);
            this.txtRestoreFolder.Name = "txtRestoreFolder";
            this.txtRestoreFolder.ReadOnly = true;
            this.txtRestoreFolder.Size = new System.Drawing.Size(519, 24);
            this.txtRestoreFolder.TabIndex = 4;
            // 
            // btnBrowseRestore
            // 
            this.btnBrowseRestore.AutoSize = true;
            this.btnBrowseRestore.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.btnBrowseRestore.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnBrowseRestore.Location = new System.Drawing.Point(444, 168);
            this.btnBrowseRestore.Name = "btnBrowseRestore";
            this.btnBrowseRestore.Size = new System.Drawing.Size(78, 28);
            this.btnBrowseRestore.TabIndex = 5;
            this.btnBrowseRestore.Text = "Browse...";
            this.btnBrowseRestore.UseVisualStyleBackColor = true;
            this.btnBrowseRestore.Click += new System.EventHandler(this.btnBrowseRestore_Click);
            // 
            // tabDelete
            // 
            this.tabDelete.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            this.tabDelete.Controls.Add(this.lytDelete);
            this.tabDelete.Location = new System.Drawing.Point(0, 0);
            this.tabDelete.Name = "tabDelete";
            this.tabDelete.Size = new System.Drawing.Size(525, 453);
            this.tabDelete.TabIndex = 4;
            this.tabDelete.Text = "Delete";
            // 
            // tabFinished
            // 
            this.tabFinished.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            this.tabFinished.Controls.Add(this.lytFinished);
            this.tabFinished.Location = new System.Drawing.Point(0, 0);
            this.tabFinished.Name = "tabFinished";
            this.tabFinished.Size = new System.Drawing.Size(525, 453);
            this.tabFinished.TabIndex = 5;
            this.tabFinished.Text = "Finished";
            // 
            // lytFinished
            // 
            this.lytFinished.ColumnCount = 2;
            this.lytFinished.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytFinished.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.lytFinished.Controls.Add(this.lblFinishedTitle, 0, 1);
            this.lytFinished.Controls.Add(this.lblFinishedMessage, 0, 3);
            this.lytFinished.Controls.Add(this.lblFinsihedExitMessage, 0, 7);
            this.lytFinished.Controls.Add(this.lblFinishedLogFile, 0, 5);
            this.lytFinished.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lytFinished.Location = new System.Drawing.Point(0, 0);
            this.lytFinished.Name = "lytFinished";
            this.lytFinished.RowCount = 9;
            this.lytFinished.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytFinished.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytFinished.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytFinished.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytFinished.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytFinished.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytFinished.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytFinished.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytFinished.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytFinished.Size = new System.Drawing.Size(525, 453);
            this.lytFinished.TabIndex = 2;
            // 
            // lblFinishedTitle
            // 
            this.lblFinishedTitle.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblFinishedTitle.AutoSize = true;
            this.lytFinished.SetColumnSpan(this.lblFinishedTitle, 2);
            this.lblFinishedTitle.Font = new System.Drawing.Font("Arial", 18F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblFinishedTitle.Location = new System.Drawing.Point(3, 20);
            this.lblFinishedTitle.Name = "lblFinishedTitle";
            this.lblFinishedTitle.Size = new System.Drawing.Size(519, 27);
            this.lblFinishedTitle.TabIndex = 1;
            this.lblFinishedTitle.Text = "Finished!";
            // 
            // lblFinishedMessage
            // 
            this.lblFinishedMessage.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblFinishedMessage.AutoSize = true;
            this.lytFinished.SetColumnSpan(this.lblFinishedMessage, 2);
            this.lblFinishedMessage.Location = new System.Drawing.Point(3, 67);
            this.lblFinishedMessage.Name = "lblFinishedMessage";
            this.lblFinishedMessage.Size = new System.Drawing.Size(519, 16);
            this.lblFinishedMessage.TabIndex = 2;
            this.lblFinishedMessage.Text = "(action-specific message goes here)";
            // 
            // lblFinsihedExitMessage
            // 
            this.lblFinsihedExitMessage.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblFinsihedExitMessage.AutoSize = true;
            this.lytFinished.SetColumnSpan(this.lblFinsihedExitMessage, 2);
            this.lblFinsihedExitMessage.Location = new System.Drawing.Point(3, 139);
            this.lblFinsihedExitMessage.Name = "lblFinsihedExitMessage";
            this.lblFinsihedExitMessage.Size = new System.Drawing.Size(519, 16);
            this.lblFinsihedExitMessage.TabIndex = 3;
            this.lblFinsihedExitMessage.Text = "Click the Exit button to close this program.";
            // 
            // lblFinishedLogFile
            // 
            this.lblFinishedLogFile.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblFinishedLogFile.AutoSize = true;
            this.lytFinished.SetColumnSpan(this.lblFinishedLogFile, 2);
            this.lblFinishedLogFile.Location = new System.Drawing.Point(3, 103);
            this.lblFinishedLogFile.Name = "lblFinishedLogFile";
            this.lblFinishedLogFile.Size = new System.Drawing.Size(519, 16);
            this.lblFinishedLogFile.TabIndex = 4;
            this.lblFinishedLogFile.Text = " (log file message goes here)";
            // 
            // tabFindSynergy
            // 
            this.tabFindSynergy.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            this.tabFindSynergy.Controls.Add(this.lytFindSynergy);
            this.tabFindSynergy.Location = new System.Drawing.Point(0, 0);
            this.tabFindSynergy.Name = "tabFindSynergy";
            this.tabFindSynergy.Size = new System.Drawing.Size(525, 453);
            this.tabFindSynergy.TabIndex = 6;
            this.tabFindSynergy.Text = "Find Synergy";
            // 
            // lytFindSynergy
            // 
            this.lytFindSynergy.ColumnCount = 2;
            this.lytFindSynergy.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytFindSynergy.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.lytFindSynergy.Controls.Add(this.lblFindSynergyTitle, 0, 1);
            this.lytFindSynergy.Controls.Add(this.lblFindSynergyInstructions, 0, 3);
            this.lytFindSynergy.Controls.Add(this.lblSynergyFolder, 0, 5);
            this.lytFindSynergy.Controls.Add(this.txtSynergyFolder, 0, 6);
            this.lytFindSynergy.Controls.Add(this.btnBrowseSynergyFolder, 1, 7);
            this.lytFindSynergy.Controls.Add(this.lblFindSyneryWarning, 0, 9);
            this.lytFindSynergy.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lytFindSynergy.Location = new System.Drawing.Point(0, 0);
            this.lytFindSynergy.Name = "lytFindSynergy";
            this.lytFindSynergy.RowCount = 11;
            this.lytFindSynergy.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytFindSynergy.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytFindSynergy.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytFindSynergy.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytFindSynergy.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytFindSynergy.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytFindSynergy.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytFindSynergy.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytFindSynergy.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytFindSynergy.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytFindSynergy.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytFindSynergy.Size = new System.Drawing.Size(525, 453);
            this.lytFindSynergy.TabIndex = 1;
            // 
            // lblFindSynergyTitle
            // 
            this.lblFindSynergyTitle.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblFindSynergyTitle.AutoSize = true;
            this.lytFindSynergy.SetColumnSpan(this.lblFindSynergyTitle, 2);
            this.lblFindSynergyTitle.Font = new System.Drawing.Font("Arial", 18F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblFindSynergyTitle.Location = new System.Drawing.Point(3, 20);
            this.lblFindSynergyTitle.Name = "lblFindSynergyTitle";
            this.lblFindSynergyTitle.Size = new System.Drawing.Size(519, 27);
            this.lblFindSynergyTitle.TabIndex = 1;
            this.lblFindSynergyTitle.Text = "Confirm GaldaLor Synergy folder";
            // 
            // lblFindSynergyInstructions
            // 
            this.lblFindSynergyInstructions.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblFindSynergyInstructions.AutoSize = true;
            this.lytFindSynergy.SetColumnSpan(this.lblFindSynergyInstructions, 2);
            this.lblFindSynergyInstructions.Location = new System.Drawing.Point(3, 67);
            this.lblFindSynergyInstructions.Name = "lblFindSynergyInstructions";
            this.lblFindSynergyInstructions.Size = new System.Drawing.Size(519, 32);
            this.lblFindSynergyInstructions.TabIndex = 2;
            this.lblFindSynergyInstructions.Text = "The GaldaLor Synergy folder, if found, is displayed below.  If GaldaLor Synergy is ins" +
                "talled in a different folder, select it now.";
            // 
            // lblSynergyFolder
            // 
            this.lblSynergyFolder.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSynergyFolder.AutoSize = true;
            this.lytFindSynergy.SetColumnSpan(this.lblSynergyFolder, 2);
            this.lblSynergyFolder.Location = new System.Drawing.Point(3, 119);
            this.lblSynergyFolder.Name = "lblSynergyFolder";
            this.lblSynergyFolder.Size = new System.Drawing.Size(519, 16);
            this.lblSynergyFolder.TabIndex = 3;
            this.lblSynergyFolder.Text = "GaldaLor Synergy Installation Folder:";
            // 
            // txtSynergyFolder
            // 
            this.txtSynergyFolder.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.txtSynergyFolder.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            this.lytFindSynergy.SetColumnSpan(this.txtSynergyFolder, 2);
            this.txtSynergyFolder.ForeColor = System.Drawing.Color.White;
            this.txtSynergyFolder.Location = new System.Drawing.Point(3, 138);
            this.txtSynergyFolder.Name = "txtSynergyFolder";
            this.txtSynergyFolder.ReadOnly = true;
            this.txtSynergyFolder.Size = new System.Drawing.Size(519, 24);
            this.txtSynergyFolder.TabIndex = 4;
            // 
            // btnBrowseSynergyFolder
            // 
            this.btnBrowseSynergyFolder.AutoSize = true;
            this.btnBrowseSynergyFolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.btnBrowseSynergyFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnBrowseSynergyFolder.Location = new System.Drawing.Point(444, 168);
            this.btnBrowseSynergyFolder.Name = "btnBrowseSynergyFolder";
            this.btnBrowseSynergyFolder.Size = new System.Drawing.Size(78, 28);
            this.btnBrowseSynergyFolder.TabIndex = 5;
            this.btnBrowseSynergyFolder.Text = "Browse...";
            this.btnBrowseSynergyFolder.UseVisualStyleBackColor = true;
            this.btnBrowseSynergyFolder.Click += new System.EventHandler(this.btnBrowseSynergyFolder_Click);
            // 
            // lblFindSyneryWarning
            // 
            this.lblFindSyneryWarning.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblFindSyneryWarning.AutoSize = true;
            this.lytFindSynergy.SetColumnSpan(this.lblFindSyneryWarning, 2);
            this.lblFindSyneryWarning.ForeColor = System.Drawing.Color.Yellow;
            this.lblFindSyneryWarning.Location = new System.Drawing.Point(3, 219);
            this.lblFindSyneryWarning.Name = "lblFindSyneryWarning";
            this.lblFindSyneryWarning.Size = new System.Drawing.Size(519, 16);
            this.lblFindSyneryWarning.TabIndex = 6;
            this.lblFindSyneryWarning.Text = "You must select the folder containing your GaldaLor Synergy program files.";
            // 
            // lytDelete
            // 
            this.lytDelete.ColumnCount = 2;
            this.lytDelete.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.lytDelete.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.lytDelete.Controls.Add(this.lblDeleteTitle, 0, 1);
            this.lytDelete.Controls.Add(this.lblDeleteWarning, 0, 3);
            this.lytDelete.Controls.Add(this.lblDeleteWarning2, 0, 5);
            this.lytDelete.Controls.Add(this.chkConfirmDelete, 0, 7);
            this.lytDelete.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lytDelete.Location = new System.Drawing.Point(0, 0);
            this.lytDelete.Name = "lytDelete";
            this.lytDelete.RowCount = 9;
            this.lytDelete.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytDelete.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytDelete.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytDelete.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytDelete.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytDelete.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytDelete.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytDelete.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.lytDelete.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.lytDelete.Size = new System.Drawing.Size(525, 453);
            this.lytDelete.TabIndex = 3;
            // 
            // lblDeleteTitle
            // 
            this.lblDeleteTitle.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblDeleteTitle.AutoSize = true;
            this.lytDelete.SetColumnSpan(this.lblDeleteTitle, 2);
            this.lblDeleteTitle.Font = new System.Drawing.Font("Arial", 18F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDeleteTitle.Location = new System.Drawing.Point(3, 20);
            this.lblDeleteTitle.Name = "lblDeleteTitle";
            this.lblDeleteTitle.Size = new System.Drawing.Size(519, 27);
            this.lblDeleteTitle.TabIndex = 1;
            this.lblDeleteTitle.Text = "Are you sure?";
            // 
            // lblDeleteWarning
            // 
            this.lblDeleteWarning.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblDeleteWarning.AutoSize = true;
            this.lytDelete.SetColumnSpan(this.lblDeleteWarning, 2);
            this.lblDeleteWarning.Location = new System.Drawing.Point(3, 67);
            this.lblDeleteWarning.Name = "lblDeleteWarning";
            this.lblDeleteWarning.Size = new System.Drawing.Size(519, 48);
            this.lblDeleteWarning.TabIndex = 2;
            this.lblDeleteWarning.Text = "You are about to delete all of your activation and entitlement information for N" +
                "etApp Synergy.  This will render GaldaLor Synergy unusable until you re-activate a" +
                "nd request new license keys.";
            // 
            // lblDeleteWarning2
            // 
            this.lblDeleteWarning2.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblDeleteWarning2.AutoSize = true;
            this.lytDelete.SetColumnSpan(this.lblDeleteWarning2, 2);
            this.lblDeleteWarning2.Location = new System.Drawing.Point(3, 135);
            this.lblDeleteWarning2.Name = "lblDeleteWarning2";
            this.lblDeleteWarning2.Size = new System.Drawing.Size(519, 48);
            this.lblDeleteWarning2.TabIndex = 4;
            this.lblDeleteWarning2.Text = "You should only delete your activation information when instructed to do so by te" +
                "chnical support!  If this is not the case, EXIT NOW by clicking the Exit button " +
                "at the buttom of the window!";
            // 
            // chkConfirmDelete
            // 
            this.chkConfirmDelete.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.chkConfirmDelete.AutoSize = true;
            this.lytDelete.SetColumnSpan(this.chkConfirmDelete, 2);
            this.chkConfirmDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.chkConfirmDelete.Location = new System.Drawing.Point(3, 206);
            this.chkConfirmDelete.Name = "chkConfirmDelete";
            this.chkConfirmDelete.Size = new System.Drawing.Size(519, 20);
            this.chkConfirmDelete.TabIndex = 5;
            this.chkConfirmDelete.Text = "I understand.  Delete my activation information.";
            this.chkConfirmDelete.UseVisualStyleBackColor = true;
            this.chkConfirmDelete.CheckedChanged += new System.EventHandler(this.chkConfirmDelete_CheckedChanged);
            // 
            // frmMain
            // 
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(103)))), ((int)(((byte)(197)))));
            this.ClientSize = new System.Drawing.Size(692, 522);
            this.Controls.Add(this.lytMain);
            this.Font = new System.Drawing.Font("Arial", 10.5F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ForeColor = System.Drawing.Color.White;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmMain";
            this.Text = "GaldaLor Synergy Activation Cleanup Tool";
            this.Load += new System.EventHandler(this.frmMain_Load);
            this.lytMain.ResumeLayout(false);
            this.lytMain.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pbLeft)).EndInit();
            this.pnlBorder.ResumeLayout(false);
            this.tcMain.ResumeLayout(false);
            this.tabWelcome.ResumeLayout(false);
            this.tabWelcome.PerformLayout();
            this.lytWelcome.ResumeLayout(false);
            this.lytWelcome.PerformLayout();
            this.tabSelectAction.ResumeLayout(false);
            this.lytSelectAction.ResumeLayout(false);
            this.lytSelectAction.PerformLayout();
            this.tabBackup.ResumeLayout(false);
            this.lytBackup.ResumeLayout(false);
            this.lytBackup.PerformLayout();
            this.tabRestore.ResumeLayout(false);
            this.lytRestore.ResumeLayout(false);
            this.lytRestore.PerformLayout();
            this.tabDelete.ResumeLayout(false);
            this.tabFinished.ResumeLayout(false);
            this.lytFinished.ResumeLayout(false);
            this.lytFinished.PerformLayout();
            this.tabFindSynergy.ResumeLayout(false);
            this.lytFindSynergy.ResumeLayout(false);
            this.lytFindSynergy.PerformLayout();
            this.lytDelete.ResumeLayout(false);
            this.lytDelete.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.TableLayoutPanel lytMain;
        private System.Windows.Forms.Button btnBack;
        private System.Windows.Forms.Button btnNext;
        private System.Windows.Forms.Button btnExit;
        private System.Windows.Forms.PictureBox pbLeft;
        private TabControlEx tcMain;
        private System.Windows.Forms.TabPage tabWelcome;
        private System.Windows.Forms.TabPage tabSelectAction;
        private System.Windows.Forms.TableLayoutPanel lytWelcome;
        private System.Windows.Forms.Label lblWelcome;
        private System.Windows.Forms.Label lblWelcomeWarning;
        private System.Windows.Forms.CheckBox chkWelcomeAgree;
        private System.Windows.Forms.Label lblWarningExit;
        private System.Windows.Forms.TableLayoutPanel lytSelectAction;
        private System.Windows.Forms.Label lblSelectAction;
        private System.Windows.Forms.RadioButton radBackup;
        private System.Windows.Forms.RadioButton radRestore;
        private System.Windows.Forms.RadioButton radDelete;
        private System.Windows.Forms.TabPage tabBackup;
        private System.Windows.Forms.TabPage tabRestore;
        private System.Windows.Forms.TabPage tabDelete;
        private System.Windows.Forms.TabPage tabFinished;
        private System.Windows.Forms.Panel pnlBorder;
        private System.Windows.Forms.TableLayoutPanel lytBackup;
        private System.Windows.Forms.Label lblBackupTitle;
        private System.Windows.Forms.Panel pnlSeparator;
        private System.Windows.Forms.Label lblBackupInstructions;
        private System.Windows.Forms.Label lblBackupFolder;
        private System.Windows.Forms.TextBox txtBackupFolder;
        private System.Windows.Forms.Button btnBackupBrowse;
        private System.Windows.Forms.TableLayoutPanel lytRestore;
        private System.Windows.Forms.Label lblRestoreTitle;
        private System.Windows.Forms.Label lblRestoreInstructions;
        private System.Windows.Forms.Label lblRestoreFolder;
        private System.Windows.Forms.TextBox txtRestoreFolder;
        private System.Windows.Forms.Button btnBrowseRestore;
        private System.Windows.Forms.TabPage tabFindSynergy;
        private System.Windows.Forms.TableLayoutPanel lytFindSynergy;
        private System.Windows.Forms.Label lblFindSynergyTitle;
        private System.Windows.Forms.Label lblFindSynergyInstructions;
        private System.Windows.Forms.Label lblSynergyFolder;
        private System.Windows.Forms.TextBox txtSynergyFolder;
        private System.Windows.Forms.Button btnBrowseSynergyFolder;
        private System.Windows.Forms.Label lblFindSyneryWarning;
        private System.Windows.Forms.TableLayoutPanel lytFinished;
        private System.Windows.Forms.Label lblFinishedTitle;
        private System.Windows.Forms.Label lblFinishedMessage;
        private System.Windows.Forms.Label lblFinsihedExitMessage;
        private System.Windows.Forms.Label lblFinishedLogFile;
        private System.Windows.Forms.TableLayoutPanel lytDelete;
        private System.Windows.Forms.Label lblDeleteTitle;
        private System.Windows.Forms.Label lblDeleteWarning;
        private System.Windows.Forms.Label lblDeleteWarning2;
        private System.Windows.Forms.CheckBox chkConfirmDelete;

        #region Local settings and references
        // references
        private LogFile lfLogFile = LogFile.Instance;
        #endregion
    }
}
