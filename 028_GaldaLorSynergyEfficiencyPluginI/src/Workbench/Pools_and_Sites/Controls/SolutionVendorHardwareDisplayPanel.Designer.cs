namespace GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Pools_and_Sites.Controls
{
	partial class SolutionVendorHardwareDisplayPanel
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
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SolutionVendorHardwareDisplayPanel));
			this.VendorSolutionDetailsGroupBox = new System.Windows.Forms.GroupBox();
			this.HardwareAtEndOfYear3 = new System.Windows.Forms.TreeView();
			this.VendorSolutionDetailsGroupBox.SuspendLayout();
			this.SuspendLayout();
			// 
			// VendorSolutionDetailsGroupBox
			// 
			resources.ApplyResources(this.VendorSolutionDetailsGroupBox, "VendorSolutionDetailsGroupBox");
			this.VendorSolutionDetailsGroupBox.Controls.Add(this.HardwareAtEndOfYear3);
			this.VendorSolutionDetailsGroupBox.Name = "VendorSolutionDetailsGroupBox";
			this.VendorSolutionDetailsGroupBox.TabStop = false;
			// 
			// HardwareAtEndOfYear3
			// 
			resources.ApplyResources(this.HardwareAtEndOfYear3, "HardwareAtEndOfYear3");
			this.HardwareAtEndOfYear3.Name = "HardwareAtEndOfYear3";
			// 
			// SolutionVendorHardwareDisplayPanel
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.VendorSolutionDetailsGroupBox);
			this.Name = "SolutionVendorHardwareDisplayPanel";
			this.VendorSolutionDetailsGroupBox.ResumeLayout(false);
			this.ResumeLayout(false);

		}

		#endregion

		private System.Windows.Forms.GroupBox VendorSolutionDetailsGroupBox;
		private System.Windows.Forms.TreeView HardwareAtEndOfYear3;
	}
}
