using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    partial class AsupSearchAndParseControl
    {
        private IContainer components;

		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null)) {
				components.Dispose ();
			}
			base.Dispose (disposing);
		}

		private void InitializeComponent()
		{
			CancelButton = new Button();
			BackButton = new Button();
			NextButton = new Button();
			MainPanel = new Panel();
			backgroundWorker = new BackgroundWorker();
			statusStrip = new StatusStrip();
			progressBar = new ToolStripProgressBar();
			statusLabel = new ToolStripStatusLabel();
			var layoutPanel = new TableLayoutPanel();
			layoutPanel.SuspendLayout();
			statusStrip.SuspendLayout();
			SuspendLayout();
			// 
			// layoutPanel
			// 
			layoutPanel.ColumnCount = 4;
			layoutPanel.ColumnStyles.Add(new ColumnStyle());
			layoutPanel.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 100));
			layoutPanel.ColumnStyles.Add(new ColumnStyle());
			layoutPanel.ColumnStyles.Add(new ColumnStyle());
			layoutPanel.Controls.Add(BackButton, 2, 1);
			layoutPanel.Controls.Add(CancelButton, 0, 1);
			layoutPanel.Controls.Add(NextButton, 3, 1);
			layoutPanel.Controls.Add(MainPanel, 0, 0);
			layoutPanel.Controls.Add(statusStrip, 0, 2);
			layoutPanel.Dock = DockStyle.Fill;
			layoutPanel.Location = new System.Drawing.Point(0, 0);
			layoutPanel.Name = "layoutPanel";
			layoutPanel.RowCount = 3;
			layoutPanel.RowStyles.Add(new RowStyle(SizeType.Percent, 100));
			layoutPanel.RowStyles.Add(new RowStyle());
			layoutPanel.RowStyles.Add(new RowStyle());
			layoutPanel.Size = new System.Drawing.Size(394, 278);
			layoutPanel.TabIndex = 0;
			// 
			// CancelButton
			// 
			CancelButton.AutoSize = true;
			CancelButton.Location = new System.Drawing.Point(3, 227);
			CancelButton.Name = "CancelButton";
			CancelButton.Size = new System.Drawing.Size(58, 26);
			CancelButton.TabIndex = 4;
			CancelButton.Text = "Cancel";
			CancelButton.UseVisualStyleBackColor = true;
			CancelButton.Click += new EventHandler(CancelButton_Click);
			// 
			// BackButton
			// 
			BackButton.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			BackButton.AutoSize = true;
			BackButton.Location = new System.Drawing.Point(292, 227);
			BackButton.Name = "BackButton";
			BackButton.Size = new System.Drawing.Size(48, 26);
			BackButton.TabIndex = 3;
			BackButton.Text = "Back";
			BackButton.UseVisualStyleBackColor = true;
			BackButton.Click += new EventHandler(BackButton_Click);
			// 
			// NextButton
			// 
			NextButton.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			NextButton.AutoSize = true;
			NextButton.Location = new System.Drawing.Point(346, 227);
			NextButton.Name = "NextButton";
			NextButton.Size = new System.Drawing.Size(45, 26);
			NextButton.TabIndex = 2;
			NextButton.Text = "Next";
			NextButton.UseVisualStyleBackColor = true;
			NextButton.Click += new EventHandler(NextButton_Click);
			// 
			// MainPanel
			// 
			MainPanel.Anchor = ((AnchorStyles)((((AnchorStyles.Top | AnchorStyles.Bottom) | AnchorStyles.Left) | AnchorStyles.Right)));
			layoutPanel.SetColumnSpan(MainPanel, 4);
			MainPanel.Location = new System.Drawing.Point(3, 3);
			MainPanel.Name = "MainPanel";
			MainPanel.Size = new System.Drawing.Size(388, 218);
			MainPanel.TabIndex = 1;
			// 
			// backgroundWorker
			// 
			backgroundWorker.WorkerReportsProgress = true;
			backgroundWorker.WorkerSupportsCancellation = true;
			backgroundWorker.DoWork += BackgroundWorker_DoWork;
			backgroundWorker.RunWorkerCompleted += BackgroundWorker_RunWorkerCompleted;
			backgroundWorker.ProgressChanged += BackgroundWorker_ProgressChanged;
			// 
			// statusStrip
			// 
			statusStrip.Anchor = ((AnchorStyles)((((AnchorStyles.Top | AnchorStyles.Bottom) | AnchorStyles.Left) | AnchorStyles.Right)));
			layoutPanel.SetColumnSpan(statusStrip, 4);
			statusStrip.Dock = DockStyle.None;
			statusStrip.Items.AddRange(new ToolStripItem[] { progressBar, statusLabel });
			statusStrip.Location = new System.Drawing.Point(0, 256);
			statusStrip.Name = "statusStrip";
			statusStrip.Size = new System.Drawing.Size(394, 22);
			statusStrip.SizingGrip = false;
			statusStrip.TabIndex = 4;
			statusStrip.Text = "statusStrip1";
			// 
			// progressBar
			// 
			progressBar.Name = "progressBar";
			progressBar.Size = new System.Drawing.Size(100, 16);
			// 
			// statusLabel
			// 
			statusLabel.Name = "statusLabel";
			statusLabel.Size = new System.Drawing.Size(67, 17);
			statusLabel.Text = "StatusLabel";
			// 
			// AsupSearchAndParseControl
			// 
			AutoScaleMode = AutoScaleMode.None;
			Controls.Add(layoutPanel);
			Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			Name = "AsupSearchAndParseControl";
			Size = new System.Drawing.Size(394, 278);
			layoutPanel.ResumeLayout(false);
			layoutPanel.PerformLayout();
			statusStrip.ResumeLayout(false);
			statusStrip.PerformLayout();
			ResumeLayout(false);
		}

        private Button BackButton;
        private Button NextButton;
        private Button CancelButton;
        private Panel MainPanel;
        private BackgroundWorker backgroundWorker;
        private StatusStrip statusStrip;
        private ToolStripProgressBar progressBar;
        private ToolStripStatusLabel statusLabel;
    }
}
