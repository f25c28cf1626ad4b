namespace GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Pools_and_Sites.Controls
{
	partial class SolutionDisplayPanel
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
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SolutionDisplayPanel));
			this.SolutionDetailsGroupBox = new System.Windows.Forms.GroupBox();
			this.VendorDisplayTable = new System.Windows.Forms.TableLayoutPanel();
			this.VendorHardwareDisplay = new SolutionVendorHardwareDisplayPanel();
			this.MainGraph = new Graphs.Controls.SeriesFactoryChartControl();
			this.SolutionDetailsGroupBox.SuspendLayout();
			this.VendorDisplayTable.SuspendLayout();
			this.SuspendLayout();
			// 
			// SolutionDetailsGroupBox
			// 
			resources.ApplyResources(this.SolutionDetailsGroupBox, "SolutionDetailsGroupBox");
			this.SolutionDetailsGroupBox.Controls.Add(this.VendorDisplayTable);
			this.SolutionDetailsGroupBox.Name = "SolutionDetailsGroupBox";
			this.SolutionDetailsGroupBox.TabStop = false;
			// 
			// VendorDisplayTable
			// 
			resources.ApplyResources(this.VendorDisplayTable, "VendorDisplayTable");
			this.VendorDisplayTable.Controls.Add(this.VendorHardwareDisplay, 0, 0);
			this.VendorDisplayTable.Controls.Add(this.MainGraph, 0, 1);
			this.VendorDisplayTable.Name = "VendorDisplayTable";
			// 
			// VendorHardwareDisplay
			// 
			resources.ApplyResources(this.VendorHardwareDisplay, "VendorHardwareDisplay");
			this.VendorHardwareDisplay.Name = "VendorHardwareDisplay";
			// 
			// MainGraph
			// 
			resources.ApplyResources(this.MainGraph, "MainGraph");
			this.MainGraph.MaximumSize = new System.Drawing.Size(600, 300);
			this.MainGraph.MinimumSize = new System.Drawing.Size(200, 200);
			this.MainGraph.Name = "MainGraph";
			this.MainGraph.SeriesFactory = null;
			this.MainGraph.Title = "(Example Chart)";
			// 
			// SolutionDisplayPanel
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.SolutionDetailsGroupBox);
			this.Name = "SolutionDisplayPanel";
			this.Load += new System.EventHandler(this.SolutionDisplayPanel_Load);
			this.SolutionDetailsGroupBox.ResumeLayout(false);
			this.VendorDisplayTable.ResumeLayout(false);
			this.ResumeLayout(false);

		}

		#endregion
		private System.Windows.Forms.GroupBox SolutionDetailsGroupBox;
		private System.Windows.Forms.TableLayoutPanel VendorDisplayTable;
		private SolutionVendorHardwareDisplayPanel VendorHardwareDisplay;
		private GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Graphs.Controls.SeriesFactoryChartControl MainGraph;
	}
}
