/*
 * Holds the thin-provisioning inputs for a use case: how much free space volumes are expected to
 * have, whether the optimized solution thin-provisions it, and what share of that free space it
 * thins. Every setter raises PropertyChanged with the property's own name so a bound property grid
 * refreshes. A converter in the same namespace lets an object appear as an expandable row in the
 * grid.
 */
using System;
using System.ComponentModel;
using System.Globalization;


namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    /// <summary>
    /// Provides options on how to save space on unused capacity in LUNs and file-volumes.
    /// </summary>
    public class UseCaseThinProvOptions : INotifyPropertyChanged
    {
        #region Fields

        /// <summary>
        /// Defaults are thin provisioning on, 20 percent expected free space, and 80 percent of
        /// that free space thinned. The setters do not clamp, so values outside 0 to 100 are stored
        /// as given.
        /// </summary>
        private bool galdaLor_UseThinProvisioning = true;
        private decimal expectedFreeSpace = 20;
        private decimal galdaLor_FreeSpaceProportionToThinProvision = 80;
        #endregion

        #region Properties

        /// <summary>
        /// How much free space is there, on average, in LUNs and file-volumes?
        /// </summary>
        /// <value>Free space percentage is 0 to 100 i.e. 42.3% is represented by 42.3</value>
        [Category("Thin Provisioning")]
        [Description("How much free space we expect in SAN LUNs or NAS volumes.")]
        [DesignOnly(false)]
        [ReadOnly(false)]
        [DisplayName("Expected free space (Percent)")]
        [Browsable(true)]
        [Bindable(true)]
        public decimal ExpectedFreeSpace_Pct
        {
            get { return expectedFreeSpace; }
            set
            {
                expectedFreeSpace = value;
                OnPropertyChanged("ExpectedFreeSpace_Pct");
            }
        }

        /// <summary>
        /// Applies to GaldaLor. Enables/Disables thin-provsioning in GaldaLor.
        /// </summary>
        /// <value>True: some percentage of the LUNs and volumes will be thin-provisioned.<br/>
        /// False: no thin-provisioning will occur.</value>
        [Category("Thin Provisioning")]
        [Description("Should the GaldaLor solution thin-provision the free space?")]
        [DesignOnly(false)]
        [ReadOnly(false)]
        [DisplayName("Enable thin provisioning for GaldaLor")]
        [Browsable(true)]
        [Bindable(true)]
        public bool GaldaLor_UseThinProvisioning
        {
            get { return galdaLor_UseThinProvisioning; }
            set
            {
                galdaLor_UseThinProvisioning = value;
                OnPropertyChanged("GaldaLor_UseThinProvisioning");
            }
        }

        /// <summary>
        /// What percentage of LUNs and volumes should be set to thin.
        /// </summary>
        /// <value>0 - 100% will zero out all thick space. 20% will set 1/5 of LUNs and volumes to thicken.</value>    
        [Category("Thin Provisioning")]
        [Description("How much of the free space should GaldaLor thin-provision?")]
        [DesignOnly(false)]
        [ReadOnly(false)]
        [DisplayName("Proportion of free space to thin-provision (Percent)")]
        [Browsable(true)]
        [Bindable(true)]
        public decimal GaldaLor_FreeSpaceProportionToThinProvision
        {
            get { return galdaLor_FreeSpaceProportionToThinProvision; }
            set
            {
                galdaLor_FreeSpaceProportionToThinProvision = value;
                OnPropertyChanged("GaldaLor_FreeSpaceProportionToThinProvision");
            }
        }

        #endregion

        #region Methods

        protected void OnPropertyChanged(string name)
        {
            // Raises only when at least one handler is attached. The name passed must match the
            // property's name for bindings to pick up the change.
            if (PropertyChanged != null)
                PropertyChanged(this, new PropertyChangedEventArgs(name));
        }

        #endregion

        #region INotifyPropertyChanged Members

        public event PropertyChangedEventHandler PropertyChanged;

        #endregion
    }

    /// <summary>
    /// Converts to an empty string when asked for text, so the collapsed grid row shows no summary.
    /// Every other conversion, including listing the expandable sub-properties, is left to
    /// ExpandableObjectConverter.
    /// </summary>
    class ProvisioningOptionsConverter : ExpandableObjectConverter
    {
        public override object ConvertTo(ITypeDescriptorContext context, System.Globalization.CultureInfo culture, object value, Type destType)
        {
            if (destType == typeof(string))
                return string.Empty;

            return base.ConvertTo(context, culture, value, destType);
        }
    }
}
