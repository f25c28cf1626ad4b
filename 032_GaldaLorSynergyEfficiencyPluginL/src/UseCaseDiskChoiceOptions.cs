/*
 * Holds two flags choosing the disk type, SATA or FC/SAS, one for the optimized solution and one
 * for the unoptimized status-quo solution. Each change raises PropertyChanged so bound views
 * refresh.
 */
using System.ComponentModel;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    /// <summary>
    /// Provides for controlling which types of disks will be deployed.
    /// </summary>
    public class UseCaseDiskChoiceOptions : INotifyPropertyChanged
    {
        #region Fields
        /// <summary>
        /// By default the optimized solution uses SATA while the status-quo solution uses FC or
        /// SAS, so the two start on different disk types.
        /// </summary>
        private bool galdaLor_UseSata  = true;
        private bool statusQuo_UseSata = false;
        #endregion


        /// <summary>
        /// The GaldaLor solution will either be SATA or FC/SAS.
        /// </summary>
        /// <value>True: SATA <br/> False: FC/SAS</value>
        [Description("Use SATA for the GaldaLor solution. Otherwise: FC or SAS.")]
        [Bindable(true)]
        [DesignOnly(false)]
        [Category("SATA")]
        [DisplayName("Use SATA for GaldaLor")]
        [Browsable(true)]
        [ReadOnly(false)]
        public bool GaldaLor_UseSata
        {
            get { return galdaLor_UseSata; }
            set { galdaLor_UseSata = value; OnPropertyChanged("GaldaLor_UseSata"); }
        }

        /// <summary>
        /// The unoptimized solution (from the use-case) will either be SATA or FC/SAS.
        /// </summary>
        /// <value>True: SATA <br/> False: FC/SAS</value>
        [DesignOnly(false)]
        [Description("Use SATA for the un-optimized GaldaLor solution. Otherwise: FC or SAS.")]
        [Category("SATA")]
        [DisplayName("Use SATA for the un-optimized solution")]
        [Browsable(true)]
        [ReadOnly(false)]
        [Bindable(true)]
        public bool StatusQuo_UseSata
        {
            get { return statusQuo_UseSata; }
            set { statusQuo_UseSata = value; OnPropertyChanged("StatusQuo_UseSata"); }
        }

        #region Implementation of INotifyPropertyChanged

        protected void OnPropertyChanged(string name)
        {
            // Raises only when at least one handler is attached, passing the property name that
            // the setter supplied.
            if (PropertyChanged != null)
                PropertyChanged(this, new PropertyChangedEventArgs(name));            
        }

        public event PropertyChangedEventHandler PropertyChanged;

        #endregion
    }
}
