namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
	partial class UseCaseEditPanel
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
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(UseCaseEditPanel));
			this.labelTitle = new System.Windows.Forms.Label();
			this.labelDescription = new System.Windows.Forms.Label();
			this.tableLayoutPanel4 = new System.Windows.Forms.TableLayoutPanel();
			this.propertyGridUseCase = new System.Windows.Forms.PropertyGrid();
			this.label1 = new System.Windows.Forms.Label();
			this.propertyGridProvisioningOptions = new System.Windows.Forms.PropertyGrid();
			this.tableLayoutPanel4.SuspendLayout();
			this.SuspendLayout();
			// 
			// labelTitle
			// 
			resources.ApplyResources(this.labelTitle, "labelTitle");
			this.tableLayoutPanel4.SetColumnSpan(this.labelTitle, 3);
			this.labelTitle.ForeColor = System.Drawing.SystemColors.ControlText;
			this.labelTitle.Name = "labelTitle";
			// 
			// labelDescription
			// 
			resources.ApplyResources(this.labelDescription, "labelDescription");
			this.tableLayoutPanel4.SetColumnSpan(this.labelDescription, 3);
			this.labelDescription.ForeColor = System.Drawing.SystemColors.ControlText;
			this.labelDescription.Name = "labelDescription";
			// 
			// tableLayoutPanel4
			// 
			resources.ApplyResources(this.tableLayoutPanel4, "tableLayoutPanel4");
			this.tableLayoutPanel4.Controls.Add(this.propertyGridUseCase, 0, 3);
			this.tableLayoutPanel4.Controls.Add(this.label1, 0, 4);
			this.tableLayoutPanel4.Controls.Add(this.labelTitle, 0, 0);
			this.tableLayoutPanel4.Controls.Add(this.labelDescription, 0, 1);
			this.tableLayoutPanel4.Controls.Add(this.propertyGridProvisioningOptions, 0, 5);
			this.tableLayoutPanel4.Name = "tableLayoutPanel4";
			// 
			// propertyGridUseCase
			// 
			this.tableLayoutPanel4.SetColumnSpan(this.propertyGridUseCase, 3);
			resources.ApplyResources(this.propertyGridUseCase, "propertyGridUseCase");
			this.propertyGridUseCase.Name = "propertyGridUseCase";
			this.propertyGridUseCase.PropertySort = System.Windows.Forms.PropertySort.Categorized;
			this.propertyGridUseCase.ToolbarVisible = false;
			// 
			// label1
			// 
			resources.ApplyResources(this.label1, "label1");
			this.tableLayoutPanel4.SetColumnSpan(this.label1, 3);
			this.label1.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label1.Name = "label1";
			// 
			// propertyGridProvisioningOptions
			// 
			this.tableLayoutPanel4.SetColumnSpan(this.propertyGridProvisioningOptions, 3);
			resources.ApplyResources(this.propertyGridProvisioningOptions, "propertyGridProvisioningOptions");
			this.propertyGridProvisioningOptions.Name = "propertyGridProvisioningOptions";
			this.propertyGridProvisioningOptions.PropertySort = System.Windows.Forms.PropertySort.Categorized;
			this.propertyGridProvisioningOptions.ToolbarVisible = false;
			// 
			// UseCaseEditPanel
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.tableLayoutPanel4);
			this.Name = "UseCaseEditPanel";
			this.tableLayoutPanel4.ResumeLayout(false);
			this.tableLayoutPanel4.PerformLayout();
			this.ResumeLayout(false);

		}

		#endregion
		private System.Windows.Forms.Label labelTitle;
		private System.Windows.Forms.Label labelDescription;
		private System.Windows.Forms.TableLayoutPanel tableLayoutPanel4;
		private System.Windows.Forms.PropertyGrid propertyGridProvisioningOptions;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.PropertyGrid propertyGridUseCase;
	}
}
