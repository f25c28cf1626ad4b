/*
 * Models a workload with no application-specific behaviour. Its inputs are data size, yearly
 * growth, daily block turnover, turnover overlap, active days per week and duplication, all edited
 * in a property grid through resource-keyed attributes. Each setter stores the value and raises a
 * change notification with the property name, which the atomic workloads built from this use case
 * re-raise. Both constructors set the inputs through the overridable defaults method, so
 * subclasses supply their own starting values. For any year it yields one generic atomic workload,
 * which reads these inputs back whenever its size is asked for.
 */
using System.Collections.Generic;
using System.ComponentModel;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Localization;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    /// <summary>
    /// Represents a use-case for SAN/NAS workloads that doesn't specialize into any
    /// application-specific workload (e.g. file-sharing, OLTP, VMware). 
    /// </summary>
    public class GenericUseCase : AbstractUseCase, IProvidesGenericUseCaseProperties
    {
        #region Fields

        private decimal  blockTurnOverPerActiveDay_Percent;
        private decimal  blockTurnOverDailyOverlap_Percent;
        private decimal  dataGrowthPerYear_Percent;
        private decimal  internalDuplication_Percent;
        private decimal  dataSize_TiB;
        /// <summary>
        /// Starts at 5, and the defaults method leaves it alone, so every subclass keeps five
        /// active days unless it sets the property itself.
        /// </summary>
        private int      activeDaysPerWeek = 5;

        #endregion

        #region Constructor
        public GenericUseCase()
        {
            // Calls the overridable defaults method, so a subclass override runs here, before the
            // subclass constructor body has run.
            SetDefaultGenericUseCaseProperties();
        }

        public GenericUseCase(string name)
            : base(name)
        {
            SetDefaultGenericUseCaseProperties();
        }

        #endregion

        #region Properties related to size
        


        /// <summary>
        /// Specifies the data-size in TiB of each volume/LUN
        /// </summary>
        [GaldaLorDescription("Description_UseCase_DataSize_TiB")]
        [GaldaLorCategory   ("Category_GenericUseCase")]
        [GaldaLorDisplayName("DisplayName_UseCase_DataSize_TiB")]
        [ReadOnly(false)]
        [Browsable(true)]
        [Bindable(true)]
        [DesignOnly(false)]
        public decimal DataSize_TiB
        {
            // The generic workload multiplies this by 1024 to get GiB before growth is applied,
            // e.g. 10 TiB becomes 10240 GiB.
            get { return dataSize_TiB; }
            set
            {
                dataSize_TiB = value; 
                OnPropertyChanged("DataSize_TiB");
            }
        }
#endregion

        #region Properties reelated to dedup


        /// <summary>
        /// Specifies how much of the total block-addressable storage turns over each day
        /// </summary>
        /// <value>0 = no writes, 1 = the entire volume</value>
        [GaldaLorDescription("Description_UseCase_BlockTurnOverPerActiveDay_Percent")]
        [GaldaLorCategory   ("Category_GenericUseCase")]
        [GaldaLorDisplayName("DisplayName_UseCase_BlockTurnOverPerActiveDay_Percent")]
        [ReadOnly(false)]
        [Browsable(true)]
        [Bindable(true)]
        [DesignOnly(false)]
        public decimal BlockTurnOverPerActiveDay_Percent
        {
            get { return blockTurnOverPerActiveDay_Percent; }
            set
            {
                blockTurnOverPerActiveDay_Percent = value; 
                OnPropertyChanged("BlockTurnOverPerActiveDay_Percent");
            }
        }

        /// <summary>
        /// Defaults to zero, because neither the defaults method here nor the file-sharing override
        /// assigns it.
        /// </summary>
        [GaldaLorDescription("Description_UseCase_BlockTurnOverDailyOverlap_Percent")]
        [GaldaLorCategory   ("Category_GenericUseCase")]
        [GaldaLorDisplayName("DisplayName_UseCase_BlockTurnOverDailyOverlap_Percent")]
        [ReadOnly(false)]
        [Browsable(true)]
        [Bindable(true)]
        [DesignOnly(false)]
        public decimal BlockTurnOverDailyOverlap_Percent
        {
            get { return blockTurnOverDailyOverlap_Percent; }
            set
            {
                blockTurnOverDailyOverlap_Percent = value; 
                OnPropertyChanged("BlockTurnOverDailyOverlap_Percent");
            }
        }

        /// <summary>
        /// Specifies on how many days per week the workload is active
        /// </summary>
        [GaldaLorDescription("Description_ActiveDaysPerWeek")]
        [GaldaLorCategory   ("Category_GenericUseCase")]
        [GaldaLorDisplayName("DisplayName_UseCase_ActiveDaysPerWeek")]  
        [ReadOnly(false)]
        [Browsable(true)]
        [Bindable(true)]
        [DesignOnly(false)]    
        public int ActiveDaysPerWeek
        {
            get { return activeDaysPerWeek; }
            set
            {
                // Any int is stored as given; nothing here limits the value to the days of a week.
                activeDaysPerWeek = value;
                OnPropertyChanged("ActiveDaysPerWeek");
            }
        }

        /// <summary>
        /// One year of use of volumes built according to this use case causes
        /// approximately this much data growth
        /// </summary>
        /// <value>1 = 100%</value>
        [GaldaLorDescription("Description_UseCase_DataGrowthPerYear_Percent")]
        [GaldaLorCategory   ("Category_GenericUseCase")]
        [GaldaLorDisplayName("DisplayName_UseCase_DataGrowthPerYear_Percent")]
        [ReadOnly(false)]
        [Browsable(true)]
        [Bindable(true)]
        [DesignOnly(false)]
        public decimal DataGrowthPerYear_Percent
        {
            get { return dataGrowthPerYear_Percent; }
            set { dataGrowthPerYear_Percent = value; OnPropertyChanged("DataGrowthPerYear_Percent"); }
        }

        /// <summary>
        /// Specifies how many ofthe blocks copied from the active volumes to the snapshots would be duplicates.
        /// </summary>
        /// <value>1 = all blocks in the snapshot are duplicates, 0 = no blocks in the snapshot are duplicates</value>
        [GaldaLorDescription("Description_UseCase_InternalDuplication_Percent")]
        [GaldaLorCategory   ("Category_GenericUseCase")]
        [GaldaLorDisplayName("DisplayName_UseCase_InternalDuplication_Percent")]
        [ReadOnly(false)]
        [Browsable(true)]
        [Bindable(true)]
        [DesignOnly(false)]
        public decimal InternalDuplication_Percent
        {
            get { return internalDuplication_Percent; }
            set
            {
                internalDuplication_Percent = value; 
                OnPropertyChanged("InternalDuplication_Percent");
            }
        }

        /// <summary>
        /// Static default name of the use-cases of this type.
        /// </summary>
        [Bindable(true)]
        [Browsable(false)]
        public override string DefaultName
        {
            // Returns the fixed text "generic", whatever Name the instance was given.
            get { return "generic"; }
        }
        #endregion

        /// <summary>
        /// Writes the backing fields directly, so no change notification is raised. The
        /// file-sharing override goes through the setters instead. Turnover overlap and active days
        /// are not touched here.
        /// </summary>
        public virtual void SetDefaultGenericUseCaseProperties()
        {
            blockTurnOverPerActiveDay_Percent = 0;
            dataGrowthPerYear_Percent = 0;
            internalDuplication_Percent = 0;
            dataSize_TiB = 0;
            
        }

        #region Overrides of AbstractUseCase

        /// <summary>
        /// Sealed, so subclasses such as the file-sharing use case yield the same single generic
        /// workload. As an iterator it builds nothing until enumerated, and every enumeration
        /// creates a fresh workload that subscribes to this use case's change event.
        /// </summary>
        public sealed override IEnumerable<IAtomicWorkload> YieldAtomicWorkloadsForYear(int yearsSincePurchase)
        {
            // The workload keeps a reference to this use case and reads its current properties on
            // each access, so later edits change the size it reports.
            yield return new GenericAtomicWorkload(this, yearsSincePurchase);
        }

        #endregion
    }
}
