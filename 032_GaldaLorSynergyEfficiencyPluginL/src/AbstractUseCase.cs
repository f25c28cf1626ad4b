/*
 * Base for workloads. It holds a name and provisioning options and raises PropertyChanged when
 * either changes, including changes inside the options; the engine listens for this and drops its
 * cached results. Subclasses supply a default name and the atomic workloads for each year.
 */
using System.Collections.Generic;
using System.ComponentModel;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
	public abstract class AbstractUseCase : IUseCase, INotifyPropertyChanged {
		private string name;
		private UseCaseProvisioningOptions workloadProvisioningOptions;

		public AbstractUseCase() {
			this.workloadProvisioningOptions = new UseCaseProvisioningOptions();
			this.WorkloadProvisioningOptions.PropertyChanged += WorkloadProvisioningOptions_PropertyChanged;
			// Reads the subclass's DefaultName before the subclass's own constructor body has run.
			Name = DefaultName;
		}

		/// <summary>
		/// Chains to the default constructor, so Name is set first to DefaultName and then
		/// overwritten with the given name.
		/// </summary>
		public AbstractUseCase(string name)
			: this() {
			Name = name;
		}

		public event PropertyChangedEventHandler PropertyChanged;

		[Browsable(false), Bindable(true)]
		public abstract string DefaultName { get; }

		[Browsable(false), Bindable(true)]
		public virtual decimal NominalSize_TiB {
			get {
				List<IAtomicWorkload> atomicWorkload = new List<IAtomicWorkload>(YieldAtomicWorkloadsForYear(0));
				IAtomicWorkload workload2D = atomicWorkload[0];
				return workload2D.DataSize_GiB / 1024.0M;
			}
		}

		[Browsable(false), Bindable(true)]
		public UseCaseProvisioningOptions WorkloadProvisioningOptions {
			get { return workloadProvisioningOptions; }
			set {
				if (workloadProvisioningOptions != null) {
					workloadProvisioningOptions.PropertyChanged -= WorkloadProvisioningOptions_PropertyChanged;
				}
				workloadProvisioningOptions = value;
				if (workloadProvisioningOptions != null) {
					workloadProvisioningOptions.PropertyChanged += WorkloadProvisioningOptions_PropertyChanged;
				}
				OnPropertyChanged("WorkloadProvisioningOptions");
			}
		}

		public abstract IEnumerable<IAtomicWorkload> YieldAtomicWorkloadsForYear(int yearsSinceSolutionBought);

		[Browsable(true), Bindable(true)]
		public string Name {
			get { return name; }
			set {
				name = value;
				OnPropertyChanged("Name");
			}
		}

		public override string ToString() {
			// Example: "Use case Database (~2.0TiB)"; the number format follows the current
			// culture.
			return string.Format("Use case {0} (~{1:N1}TiB)", Name, NominalSize_TiB);
		}

		protected void OnPropertyChanged(string name) {
			if (PropertyChanged != null) {
				PropertyChanged(this, new PropertyChangedEventArgs(name));
			}
		}

		private void WorkloadProvisioningOptions_PropertyChanged(object sender, PropertyChangedEventArgs e) {
			OnPropertyChanged("WorkloadProvisioningOptions");
		}
	}
}
