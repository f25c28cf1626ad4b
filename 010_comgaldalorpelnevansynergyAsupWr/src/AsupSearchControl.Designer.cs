namespace com.galdalor.pelnevan.synergy.AsupWrangler {
	partial class AsupSearchControl {
		private System.ComponentModel.IContainer components = null;

		protected override void Dispose(bool disposing) {
			if (disposing && (components != null)) {
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		#region Component Designer generated code

		private void InitializeComponent() {
			this.components = new System.ComponentModel.Container();
			this.queryBindingSource = new System.Windows.Forms.BindingSource(this.components);
			this.asupSearchControlResults = new com.galdalor.pelnevan.synergy.AsupWrangler.AsupSearchResults();
			this.splitSearch = new System.Windows.Forms.SplitContainer();
			this.layoutSearch = new System.Windows.Forms.TableLayoutPanel();
			this.splitContainer1 = new System.Windows.Forms.SplitContainer();
			this.gridFoundSystems = new System.Windows.Forms.DataGridView();
			this.HostName = new System.Windows.Forms.DataGridViewTextBoxColumn();
			this.dataGridViewTextBoxColumn2 = new System.Windows.Forms.DataGridViewTextBoxColumn();
			this.dataGridViewTextBoxColumn3 = new System.Windows.Forms.DataGridViewTextBoxColumn();
			this.sYSIDDataGridViewTextBoxColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
			this.LastSeenColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
			this.foundSystemBindingSource = new System.Windows.Forms.BindingSource(this.components);
			this.gridAsups = new System.Windows.Forms.DataGridView();
			this.DateColumn = new System.Windows.Forms.DataGridViewTextBoxColumn();
			this.dataGridViewTextBoxColumn4 = new System.Windows.Forms.DataGridViewTextBoxColumn();
			this.asupBindingSource = new System.Windows.Forms.BindingSource(this.components);
			this.AsupContextMenu = new System.Windows.Forms.ContextMenuStrip(this.components);
			this.AsupContextMenu_Import = new System.Windows.Forms.ToolStripMenuItem();
			this.AsupContextMenu_Browse = new System.Windows.Forms.ToolStripMenuItem();
			this.OpenButton = new System.Windows.Forms.Button();
			this.comboSearch = new System.Windows.Forms.ComboBox();
			this.buttonSearch = new System.Windows.Forms.Button();
			this.WeeklyOnly = new System.Windows.Forms.CheckBox();
			this.backgroundSearcher = new System.ComponentModel.BackgroundWorker();
			((System.ComponentModel.ISupportInitialize)(this.queryBindingSource)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.asupSearchControlResults)).BeginInit();
			this.splitSearch.SuspendLayout();
			this.layoutSearch.SuspendLayout();
			this.splitContainer1.Panel1.SuspendLayout();
			this.splitContainer1.Panel2.SuspendLayout();
			this.splitContainer1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.gridFoundSystems)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.foundSystemBindingSource)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.gridAsups)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.asupBindingSource)).BeginInit();
			this.AsupContextMenu.SuspendLayout();
			this.SuspendLayout();
			// 
			// queryBindingSource
			// 
			this.queryBindingSource.DataMember = "SearchQuery";
			this.queryBindingSource.DataSource = this.asupSearchControlResults;
			// 
			// asupSearchControlResults
			// 
			this.asupSearchControlResults.DataSetName = "AsupSearchResults";
			this.asupSearchControlResults.EnforceConstraints = false;
			this.asupSearchControlResults.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema;
			// 
			// splitSearch
			// 
			this.splitSearch.Dock = System.Windows.Forms.DockStyle.Fill;
			this.splitSearch.Location = new System.Drawing.Point(3, 30);
			this.splitSearch.Name = "splitSearch";
			this.splitSearch.Orientation = System.Windows.Forms.Orientation.Horizontal;
			this.splitSearch.Size = new System.Drawing.Size(808, 369);
			this.splitSearch.SplitterDistance = 82;
			this.splitSearch.TabIndex = 4;
			// 
			// layoutSearch
			// 
			this.layoutSearch.ColumnCount = 5;
			this.layoutSearch.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
			this.layoutSearch.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
			this.layoutSearch.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
			this.layoutSearch.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20F));
			this.layoutSearch.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
			this.layoutSearch.Controls.Add(this.splitContainer1, 0, 1);
			this.layoutSearch.Controls.Add(this.OpenButton, 4, 0);
			this.layoutSearch.Controls.Add(this.comboSearch, 0, 0);
			this.layoutSearch.Controls.Add(this.buttonSearch, 1, 0);
			this.layoutSearch.Controls.Add(this.WeeklyOnly, 2, 0);
			this.layoutSearch.Dock = System.Windows.Forms.DockStyle.Fill;
			this.layoutSearch.Location = new System.Drawing.Point(0, 0);
			this.layoutSearch.Name = "layoutSearch";
			this.layoutSearch.RowCount = 2;
			this.layoutSearch.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.layoutSearch.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
			this.layoutSearch.Size = new System.Drawing.Size(717, 387);
			this.layoutSearch.TabIndex = 0;
			// 
			// splitContainer1
			// 
			this.splitContainer1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
			| System.Windows.Forms.AnchorStyles.Left)
			| System.Windows.Forms.AnchorStyles.Right)));
			this.layoutSearch.SetColumnSpan(this.splitContainer1, 5);
			this.splitContainer1.Location = new System.Drawing.Point(3, 35);
			this.splitContainer1.Name = "splitContainer1";
			this.splitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal;
			// 
			// splitContainer1.Panel1
			// 
			this.splitContainer1.Panel1.Controls.Add(this.gridFoundSystems);
			// 
			// splitContainer1.Panel2
			// 
			this.splitContainer1.Panel2.Controls.Add(this.gridAsups);
			this.splitContainer1.Size = new System.Drawing.Size(711, 349);
			this.splitContainer1.SplitterDistance = 77;
			this.splitContainer1.TabIndex = 5;
			// 
			// gridFoundSystems
			// 
			this.gridFoundSystems.AllowUserToAddRows = false;
			this.gridFoundSystems.AllowUserToDeleteRows = false;
			this.gridFoundSystems.AllowUserToResizeRows = false;
			this.gridFoundSystems.AutoGenerateColumns = false;
			this.gridFoundSystems.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText;
			this.gridFoundSystems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
			this.gridFoundSystems.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
			this.HostName,
			this.dataGridViewTextBoxColumn2,
			this.dataGridViewTextBoxColumn3,
			this.sYSIDDataGridViewTextBoxColumn,
			this.LastSeenColumn});
			this.gridFoundSystems.DataSource = this.foundSystemBindingSource;
			this.gridFoundSystems.Dock = System.Windows.Forms.DockStyle.Fill;
			this.gridFoundSystems.Location = new System.Drawing.Point(0, 0);
			this.gridFoundSystems.MultiSelect = false;
			this.gridFoundSystems.Name = "gridFoundSystems";
			this.gridFoundSystems.ReadOnly = true;
			this.gridFoundSystems.RowTemplate.ReadOnly = true;
			this.gridFoundSystems.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.False;
			this.gridFoundSystems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
			this.gridFoundSystems.Size = new System.Drawing.Size(711, 77);
			this.gridFoundSystems.StandardTab = true;
			this.gridFoundSystems.TabIndex = 0;
			this.gridFoundSystems.CellDoubleClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.GridFoundSystems_CellDoubleClick);
			// 
			// HostName
			// 
			this.HostName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells;
			this.HostName.DataPropertyName = "HostName";
			this.HostName.HeaderText = "HostName";
			this.HostName.Name = "HostName";
			this.HostName.ReadOnly = true;
			this.HostName.Width = 94;
			// 
			// dataGridViewTextBoxColumn2
			// 
			this.dataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill;
			this.dataGridViewTextBoxColumn2.DataPropertyName = "Domain";
			this.dataGridViewTextBoxColumn2.HeaderText = "Domain";
			this.dataGridViewTextBoxColumn2.Name = "dataGridViewTextBoxColumn2";
			this.dataGridViewTextBoxColumn2.ReadOnly = true;
			// 
			// dataGridViewTextBoxColumn3
			// 
			this.dataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells;
			this.dataGridViewTextBoxColumn3.DataPropertyName = "TopDomain";
			this.dataGridViewTextBoxColumn3.HeaderText = "TopDomain";
			this.dataGridViewTextBoxColumn3.Name = "dataGridViewTextBoxColumn3";
			this.dataGridViewTextBoxColumn3.ReadOnly = true;
			this.dataGridViewTextBoxColumn3.Width = 97;
			// 
			// sYSIDDataGridViewTextBoxColumn
			// 
			this.sYSIDDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells;
			this.sYSIDDataGridViewTextBoxColumn.DataPropertyName = "SYS_ID";
			this.sYSIDDataGridViewTextBoxColumn.HeaderText = "SYS_ID";
			this.sYSIDDataGridViewTextBoxColumn.Name = "sYSIDDataGridViewTextBoxColumn";
			this.sYSIDDataGridViewTextBoxColumn.ReadOnly = true;
			this.sYSIDDataGridViewTextBoxColumn.Width = 79;
			// 
			// LastSeenColumn
			// 
			this.LastSeenColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells;
			this.LastSeenColumn.DataPropertyName = "LastSeen";
			this.LastSeenColumn.HeaderText = "LastSeen";
			this.LastSeenColumn.Name = "LastSeenColumn";
			this.LastSeenColumn.ReadOnly = true;
			this.LastSeenColumn.Width = 88;
			// 
			// foundSystemBindingSource
			// 
			this.foundSystemBindingSource.DataMember = "FoundSystem";
			this.foundSystemBindingSource.DataSource = this.asupSearchControlResults;
			this.foundSystemBindingSource.CurrentChanged += new System.EventHandler(this.FoundSystemBindingSource_CurrentChanged);
			// 
			// gridAsups
			// 
			this.gridAsups.AllowUserToAddRows = false;
			this.gridAsups.AllowUserToDeleteRows = false;
			this.gridAsups.AllowUserToResizeRows = false;
			this.gridAsups.AutoGenerateColumns = false;
			this.gridAsups.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText;
			this.gridAsups.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
			this.gridAsups.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
			this.DateColumn,
			this.dataGridViewTextBoxColumn4});
			this.gridAsups.DataSource = this.asupBindingSource;
			this.gridAsups.Dock = System.Windows.Forms.DockStyle.Fill;
			this.gridAsups.Location = new System.Drawing.Point(0, 0);
			this.gridAsups.MultiSelect = false;
			this.gridAsups.Name = "gridAsups";
			this.gridAsups.ReadOnly = true;
			this.gridAsups.RowTemplate.ContextMenuStrip = this.AsupContextMenu;
			this.gridAsups.RowTemplate.ReadOnly = true;
			this.gridAsups.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.False;
			this.gridAsups.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
			this.gridAsups.Size = new System.Drawing.Size(711, 268);
			this.gridAsups.StandardTab = true;
			this.gridAsups.TabIndex = 0;
			this.gridAsups.CellDoubleClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.GridAsups_CellDoubleClick);
			this.gridAsups.RowContextMenuStripNeeded += new System.Windows.Forms.DataGridViewRowContextMenuStripNeededEventHandler(this.GridAsups_RowContextMenuStripNeeded);
			// 
			// DateColumn
			// 
			this.DateColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells;
			this.DateColumn.DataPropertyName = "Date";
			this.DateColumn.HeaderText = "Date";
			this.DateColumn.Name = "DateColumn";
			this.DateColumn.ReadOnly = true;
			this.DateColumn.Width = 60;
			// 
			// dataGridViewTextBoxColumn4
			// 
			this.dataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill;
			this.dataGridViewTextBoxColumn4.DataPropertyName = "Subject";
			this.dataGridViewTextBoxColumn4.HeaderText = "Subject";
			this.dataGridViewTextBoxColumn4.Name = "dataGridViewTextBoxColumn4";
			this.dataGridViewTextBoxColumn4.ReadOnly = true;
			// 
			// asupBindingSource
			// 
			this.asupBindingSource.DataMember = "FoundAsup";
			this.asupBindingSource.DataSource = this.asupSearchControlResults;
			// 
			// AsupContextMenu
			// 
			this.AsupContextMenu.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
			this.AsupContextMenu_Import,
			this.AsupContextMenu_Browse});
			this.AsupContextMenu.Name = "contextMenuStrip1";
			this.AsupContextMenu.Size = new System.Drawing.Size(162, 48);
			// 
			// AsupContextMenu_Import
			// 
			this.AsupContextMenu_Import.Name = "AsupContextMenu_Import";
			this.AsupContextMenu_Import.Size = new System.Drawing.Size(161, 22);
			this.AsupContextMenu_Import.Text = "&Import";
			this.AsupContextMenu_Import.Click += new System.EventHandler(this.AsupContextMenu_Import_Click);
			// 
			// AsupContextMenu_Browse
			// 
			this.AsupContextMenu_Browse.Name = "AsupContextMenu_Browse";
			this.AsupContextMenu_Browse.Size = new System.Drawing.Size(161, 22);
			this.AsupContextMenu_Browse.Text = "Open in &Browser";
			this.AsupContextMenu_Browse.Click += new System.EventHandler(this.AsupContextMenu_Browse_Click);
			// 
			// OpenButton
			// 
			this.OpenButton.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
			this.OpenButton.AutoSize = true;
			this.OpenButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.OpenButton.Location = new System.Drawing.Point(593, 3);
			this.OpenButton.Name = "OpenButton";
			this.OpenButton.Size = new System.Drawing.Size(121, 26);
			this.OpenButton.TabIndex = 3;
			this.OpenButton.Text = "Open From File…";
			this.OpenButton.UseVisualStyleBackColor = true;
			this.OpenButton.Click += new System.EventHandler(this.OpenButton_Click);
			// 
			// comboSearch
			// 
			this.comboSearch.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
			this.comboSearch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend;
			this.comboSearch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems;
			this.comboSearch.DataSource = this.queryBindingSource;
			this.comboSearch.DisplayMember = "QueryString";
			this.comboSearch.FormattingEnabled = true;
			this.comboSearch.Location = new System.Drawing.Point(3, 4);
			this.comboSearch.Name = "comboSearch";
			this.comboSearch.Size = new System.Drawing.Size(391, 24);
			this.comboSearch.TabIndex = 0;
			this.comboSearch.ValueMember = "QueryString";
			this.comboSearch.SelectedValueChanged += new System.EventHandler(this.ComboBox1_SelectedValueChanged);
			this.comboSearch.KeyDown += new System.Windows.Forms.KeyEventHandler(this.ComboBox1_KeyDown);
			// 
			// buttonSearch
			// 
			this.buttonSearch.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
			this.buttonSearch.AutoSize = true;
			this.buttonSearch.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.buttonSearch.Location = new System.Drawing.Point(400, 3);
			this.buttonSearch.Name = "buttonSearch";
			this.buttonSearch.Size = new System.Drawing.Size(59, 26);
			this.buttonSearch.TabIndex = 1;
			this.buttonSearch.Text = "Search";
			this.buttonSearch.UseVisualStyleBackColor = true;
			this.buttonSearch.Click += new System.EventHandler(this.ButtonSearch_Click);
			// 
			// WeeklyOnly
			// 
			this.WeeklyOnly.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right)));
			this.WeeklyOnly.AutoSize = true;
			this.WeeklyOnly.Checked = true;
			this.WeeklyOnly.CheckState = System.Windows.Forms.CheckState.Checked;
			this.WeeklyOnly.Location = new System.Drawing.Point(465, 6);
			this.WeeklyOnly.Name = "WeeklyOnly";
			this.WeeklyOnly.Size = new System.Drawing.Size(102, 20);
			this.WeeklyOnly.TabIndex = 2;
			this.WeeklyOnly.Text = "Weekly Only";
			this.WeeklyOnly.UseVisualStyleBackColor = true;
			this.WeeklyOnly.CheckedChanged += new System.EventHandler(this.WeeklyOnly_CheckedChanged);
			// 
			// backgroundSearcher
			// 
			this.backgroundSearcher.WorkerReportsProgress = true;
			this.backgroundSearcher.WorkerSupportsCancellation = true;
			this.backgroundSearcher.DoWork += new System.ComponentModel.DoWorkEventHandler(this.BackgroundSearcher_DoWork);
			this.backgroundSearcher.RunWorkerCompleted += new System.ComponentModel.RunWorkerCompletedEventHandler(this.BackgroundSearcher_RunWorkerCompleted);
			this.backgroundSearcher.ProgressChanged += new System.ComponentModel.ProgressChangedEventHandler(this.BackgroundWorker_ProgressChanged);
			// 
			// AsupSearchControl
			// 
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
			this.Controls.Add(this.layoutSearch);
			this.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Name = "AsupSearchControl";
			this.Size = new System.Drawing.Size(717, 387);
			this.Load += new System.EventHandler(this.AsupSearchForm_Load);
			((System.ComponentModel.ISupportInitialize)(this.queryBindingSource)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.asupSearchControlResults)).EndInit();
			this.splitSearch.ResumeLayout(false);
			this.layoutSearch.ResumeLayout(false);
			this.layoutSearch.PerformLayout();
			this.splitContainer1.Panel1.ResumeLayout(false);
			this.splitContainer1.Panel2.ResumeLayout(false);
			this.splitContainer1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.gridFoundSystems)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.foundSystemBindingSource)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.gridAsups)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.asupBindingSource)).EndInit();
			this.AsupContextMenu.ResumeLayout(false);
			this.ResumeLayout(false);

		}

		#endregion

		private System.Windows.Forms.SplitContainer splitSearch;
		private System.Windows.Forms.TableLayoutPanel layoutSearch;
		private System.Windows.Forms.Button buttonSearch;
		private System.Windows.Forms.SplitContainer splitContainer1;
		private System.Windows.Forms.DataGridView gridFoundSystems;
		private System.Windows.Forms.BindingSource queryBindingSource;
		private System.ComponentModel.BackgroundWorker backgroundSearcher;
		private System.Windows.Forms.BindingSource foundSystemBindingSource;
		private AsupSearchResults asupSearchControlResults;
		private System.Windows.Forms.ContextMenuStrip AsupContextMenu;
		private System.Windows.Forms.ToolStripMenuItem AsupContextMenu_Import;
		private System.Windows.Forms.ToolStripMenuItem AsupContextMenu_Browse;
		private System.Windows.Forms.BindingSource asupBindingSource;
		private System.Windows.Forms.DataGridView gridAsups;
		private System.Windows.Forms.ComboBox comboSearch;
		private System.Windows.Forms.DataGridViewTextBoxColumn HostName;
		private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn2;
		private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn3;
		private System.Windows.Forms.DataGridViewTextBoxColumn sYSIDDataGridViewTextBoxColumn;
		private System.Windows.Forms.DataGridViewTextBoxColumn LastSeenColumn;
		private System.Windows.Forms.DataGridViewTextBoxColumn DateColumn;
		private System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn4;
		private System.Windows.Forms.CheckBox WeeklyOnly;
		private System.Windows.Forms.Button OpenButton;
	}
}
