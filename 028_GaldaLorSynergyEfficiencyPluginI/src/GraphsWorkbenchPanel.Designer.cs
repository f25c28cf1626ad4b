namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
	partial class GraphsWorkbenchPanel
	{
		/// <summary> 
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;
		private System.Windows.Forms.SplitContainer Splitter;
		private System.Windows.Forms.ListBox GraphList;
		private System.Windows.Forms.ContextMenuStrip MyContextMenu;
		private System.Windows.Forms.ToolStripMenuItem CopyMenuItem;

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
			this.Splitter = new System.Windows.Forms.SplitContainer();
			this.GraphList = new System.Windows.Forms.ListBox();
			this.MyContextMenu = new System.Windows.Forms.ContextMenuStrip(this.components);
			this.CopyMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.Splitter.Panel1.SuspendLayout();
			this.Splitter.SuspendLayout();
			this.MyContextMenu.SuspendLayout();
			this.SuspendLayout();
			this.GraphList.FormattingEnabled = true;
			this.GraphList.Dock = System.Windows.Forms.DockStyle.Fill;
			this.GraphList.Location = new System.Drawing.Point(0, 0);
			this.GraphList.Name = "GraphList";
			this.GraphList.Size = new System.Drawing.Size(164, 498);
			this.GraphList.TabIndex = 0;
			this.GraphList.SelectedIndexChanged += new System.EventHandler(this.GraphList_SelectedIndexChanged);
			this.GraphList.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.GraphList_KeyPress);
			this.Splitter.Dock = System.Windows.Forms.DockStyle.Fill;
			this.Splitter.Location = new System.Drawing.Point(0, 0);
			this.Splitter.Name = "Splitter";
			this.Splitter.Panel1.Controls.Add(this.GraphList);
			this.Splitter.Panel2.ContextMenuStrip = this.MyContextMenu;
			this.Splitter.Panel2.AutoScroll = true;
			this.Splitter.Size = new System.Drawing.Size(721, 502);
			this.Splitter.SplitterDistance = 164;
			this.Splitter.TabIndex = 10;
			this.MyContextMenu.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
			this.CopyMenuItem});
			this.MyContextMenu.Name = "ContextMenu";
			this.MyContextMenu.Size = new System.Drawing.Size(179, 26);
			this.MyContextMenu.Text = "Edit";
			this.CopyMenuItem.Name = "CopyMenuItem";
			this.CopyMenuItem.ShortcutKeyDisplayString = "Ctrl+C";
			this.CopyMenuItem.Size = new System.Drawing.Size(178, 22);
			this.CopyMenuItem.Text = "&Copy Table";
			this.CopyMenuItem.ToolTipText = "Copy the visible table to the clipboard for pasting into Excel";
			this.CopyMenuItem.Click += new System.EventHandler(this.CopyMenuItem_Click);
            
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.Splitter);
			this.Name = "GraphsWorkbenchPanel";
            this.AutoScroll = true;
            this.Size = new System.Drawing.Size(721, 502);
            this.Load += new System.EventHandler(this.GraphsWorkbenchPanel2_Load);
			this.Splitter.Panel1.ResumeLayout(false);
			this.Splitter.ResumeLayout(false);
			this.MyContextMenu.ResumeLayout(false);
			this.ResumeLayout(false);

		}

		#endregion
	}
}
