/*
 * Shows a workload's use case and its provisioning options in two property grids and refreshes
 * both whenever the workload reports a property change.
 */
using System.ComponentModel;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
	public partial class UseCaseEditPanel : UserControl
	{
		private IAtomicWorkload workload;

		public UseCaseEditPanel() : this(null)
		{
		}

		public UseCaseEditPanel(IAtomicWorkload workload)
		{
			SuspendLayout();
			InitializeComponent();
			Workload = workload;
			Disposed += delegate
			{
				if (this.workload != null)
				{
					this.workload.PropertyChanged -= Workload_PropertyChanged;
				}
			};
			ResumeLayout();
		}

		public IAtomicWorkload Workload {
			get
			{
				return workload;
			}
			set
			{
				// The old workload's handler is removed before the new one is hooked, so only the
				// current workload refreshes the grids; assigning null leaves the grids showing
				// the previous objects.
				if (workload != null)
				{
					workload.PropertyChanged -= Workload_PropertyChanged;
				}
				workload = value;
				if (workload != null)
				{
					workload.PropertyChanged += Workload_PropertyChanged;
					InitializePropertyControls(workload);
				}
			}
		} 
		
		protected void InitializePropertyControls(IAtomicWorkload workload)
		{
			if (workload != null)
			{
				var useCase = workload.UseCase;
				if (useCase != null)
				{
					// Both grids are filled only when the use case and its provisioning options
					// are both present; otherwise they keep what they showed before.
					var provisioningOptions = useCase.WorkloadProvisioningOptions;
					if (provisioningOptions != null)
					{
						propertyGridProvisioningOptions.PropertySort = PropertySort.Categorized;
						propertyGridProvisioningOptions.SelectedObject = provisioningOptions;

						propertyGridUseCase.SelectedObject = useCase;
						propertyGridProvisioningOptions.ExpandAllGridItems();
						propertyGridUseCase.ExpandAllGridItems();

					}
				}
			}

		}

		private void Workload_PropertyChanged(object sender, PropertyChangedEventArgs e)
		{
			propertyGridProvisioningOptions.Refresh();
			propertyGridUseCase.Refresh();
		}
	}
}
