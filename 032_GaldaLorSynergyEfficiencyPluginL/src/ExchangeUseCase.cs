/*
 * Models a mail-server workload sized from a user count, a per-user mailbox quota and a yearly
 * growth percentage. Construction forces fixed provisioning options: clones off, fourteen daily
 * snapshots and no weekly ones. The daily retention count then feeds directly into the size
 * formulas. Each year yields two atomic workloads, one for mail data and one for logs, which read
 * these settings whenever their sizes are asked for.
 */
using System.Collections.Generic;
using System.ComponentModel;

/*
 * Formulas from: 
 *   Microsoft® Exchange Server 2007 Best Practices Guide
 */

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    /// <summary>
    /// Represents the IO characteristics of Exchange 2007 mail, not including attachments
    /// </summary>
    public class ExchangeUseCase : AbstractUseCase, IUseCase, INotifyPropertyChanged
    {

        #region Fields
        // user #, per-user quota in MB, crude growth %/year
        private int userCount = 1000;
        /// <summary>
        /// The workloads' size formulas accept only 256 and 1024, and the default of 256 is one of
        /// them.
        /// </summary>
        private int mailQuota_MiB = 256;
        private decimal crudeGrowthPerYear_Percent = 20;

        #endregion

        #region Constructors
        public ExchangeUseCase()
        {
            ConformProvisioningOptions();
        }

        /// <summary>
        /// The base constructor runs first and the provisioning options are overwritten afterwards,
        /// so these values win over any set during base construction.
        /// </summary>
        public ExchangeUseCase(string name) : base(name)
        {
            ConformProvisioningOptions();
        }

        #endregion


        #region Observable properties

        
        /// <summary>
        /// Number of users in the Exchange workload
        /// </summary>
        /// <value>Greater than zero.</value>
        [Category(" Exchange Use Case")]
        [Description("The number of users")]
        [DisplayName("Number of users")]
        [ReadOnly(false)]
        [Browsable(true)]
        [Bindable(true)]
        [DesignOnly(false)]
        public int UserCount
        {
            // Any int is stored. The workloads divide it by 1000, so 2500 users count as 2.5.
            get { return userCount; }
            set
            {
                userCount = value;
                OnPropertyChanged("UserCount");
            }
        }

        /// <summary>
        /// Each user's mailbox quota in Mebibyte.
        /// </summary>
        /// <value>Greater than zero.</value>    
        [Category(" Exchange Use Case")]
        [Description("Each user's mailbox quota")]
        [DisplayName("Mailbox quota")]
        [ReadOnly(false)]
        [Browsable(true)]
        [Bindable(true)]
        [DesignOnly(false)]
        public int MailQuota_MiB
        {
            // The setter accepts any value. A quota other than 256 or 1024 fails only later, when
            // a workload's size is computed.
            get { return mailQuota_MiB; }
            set
            {
                mailQuota_MiB = value;
                OnPropertyChanged("MailQuota_MiB");
            }
        }

        /// <summary>
        /// Exchange crude growth per year in percent (range 0 to 100). 
        /// </summary>
        /// <value>
        /// Crude growth. 
        /// </value>
        [Category(" Generic Use Case")]
        [Description("Specifies the crude growth per year (range 0 to 100)")]
        [DisplayName("Crude growth per year (Percent)")]
        [ReadOnly(false)]
        [Browsable(true)]
        [Bindable(true)]
        [DesignOnly(false)]
        public decimal CrudeGrowthPerYear_Percent
        {
            get { return crudeGrowthPerYear_Percent; }
            set { crudeGrowthPerYear_Percent = value; OnPropertyChanged("CrudeGrowthPerYear_Percent"); }
        }
        
        /// <summary>
        /// Exchange use cases are all the same.
        /// </summary>
        [Bindable(true)]
        [Browsable(false)]
        public override string DefaultName
        {
            get { return "Exchange 2007"; }
        }

        #endregion

        #region public methods

        /// <summary>
        /// Exchange provisioning options are singular (snap but don't clone).
        /// </summary>
        public void ConformProvisioningOptions()
        {
            // These overwrite whatever the user had chosen. Both workloads read the daily
            // retention count, so changing it from 14 afterwards changes their sizes.
            WorkloadProvisioningOptions.GaldaLor_ClonesEnabled = false;
            WorkloadProvisioningOptions.GaldaLor_SnapshotRetentionCountForDailySnapshots = 14;
            WorkloadProvisioningOptions.GaldaLor_SnapshotRetentionCountForWeeklySnapshots = 0;
        }

        #endregion

        #region Overrides of AbstractUseCase

        /// <summary>
        /// Sealed. The data workload is yielded before the log workload, and both are created fresh
        /// on each enumeration.
        /// </summary>
        public sealed override IEnumerable<IAtomicWorkload> YieldAtomicWorkloadsForYear(int yearsSincePurchase)
        {
            yield return new ExchangeDataAtomicWorkload(this, yearsSincePurchase);
            yield return new ExchangeLogAtomicWorkload (this, yearsSincePurchase);
        }

        #endregion
    }
}
