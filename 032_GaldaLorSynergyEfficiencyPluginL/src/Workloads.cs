/*
 * Turns use cases into per-year atomic workloads that report a data size in GiB, and defines how a
 * size requirement splits into components. Each workload keeps its use case and year, names itself
 * from the use case, and re-raises a fixed set of size-related property names whenever the use
 * case changes. Generic workloads scale the TiB size by 1024 before growth. The mail data and log
 * workloads derive a base size from user count, quota and daily snapshot count. A size requirement
 * sums data, deduplication benefit, clone, snapshot and free-space figures, which the default
 * extractors read one by one.
 */
using System.Collections.Generic;
using System.ComponentModel;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    #region Atomic Workloads

    public abstract class AbstractAtomicWorkload : IAtomicWorkload
    {
        /// <summary>
        /// UseCase is assigned before Name because the derived DefaultName getters read
        /// UseCase.Name. The abstract getter runs here, before any derived constructor body.
        /// </summary>
        public AbstractAtomicWorkload(IUseCase useCase, int yearsSincePurchase)
        {
            UseCase = useCase;
            YearsSincePurchase = yearsSincePurchase;
            Name = DefaultName;
            
            // From here on, any change on the use case is re-raised by this workload. The use
            // case's event now holds a reference to it.
            useCase.PropertyChanged += PropagatePropertyChangesFromUseCase;
        }

        #region Abstract items
        public abstract string DefaultName { get; }
        public abstract decimal DataSize_GiB { get; }
        #endregion

        #region Implentations

        /// <summary>
        /// Ignores which property changed. Every notification from the use case re-raises the same
        /// list of names, in list order, so a listener bound to any of them refreshes.
        /// </summary>
        protected void PropagatePropertyChangesFromUseCase(object sender, PropertyChangedEventArgs e)
        {
            var ucProps = new[]
                              {
                                  "DataSize_GiB",
                                  "RandomWorkingSetProportion_Percent",
                                  "InternalDuplication_Percent",
                                  "BlockTurnOverDailyOverlap_Percent",
                                  "BlockTurnOverPerActiveDay_Percent",
                                  "FileTurnOverPerDay_Percent",
                                  "ActiveDaysPerWeek"
                              };

            foreach (var prop in ucProps)
            {
                OnPropertyChanged(prop);
            }
        }

        #endregion


        #region IAtomicWorkload implementation

        public IUseCase UseCase { get; private set; }

        public int YearsSincePurchase { get; private set; }

        public string Name { get; set; }

        #endregion

        
        /// <summary>
        /// For a use case named "file sharing" in year 2 this gives "file sharing data for", then
        /// the use case's own ToString text, then "in year 2".
        /// </summary>
        public override string ToString()
        {
            return string.Format(
                "{0} for {1} in year {2}",
                Name,
                UseCase,
                YearsSincePurchase);
        }
        
        #region Implementation of INotifyPropertyChanged
        
        /// <summary>
        /// Raises only when at least one handler is attached.
        /// </summary>
        protected void OnPropertyChanged(string name)
        {
            if (PropertyChanged != null)
                PropertyChanged(this, new PropertyChangedEventArgs(name));            
        }

        
        public event PropertyChangedEventHandler PropertyChanged;
        
        #endregion    
	}


    public class GenericAtomicWorkload : AbstractAtomicWorkload, IGenericAtomicWorkload
    {
        /// <summary>
        /// Internal, so code outside this assembly obtains these workloads only through a use case.
        /// </summary>
        internal GenericAtomicWorkload(IUseCase useCase, int yearsSincePurchase) : base(useCase, yearsSincePurchase)
        {}

        /// <summary>
        /// Uses an as-cast, so a use case lacking the generic-properties interface gives null here.
        /// Any property below then throws NullReferenceException.
        /// </summary>
        private IProvidesGenericUseCaseProperties MyUseCase
        {
            get { return UseCase as IProvidesGenericUseCaseProperties; }
        }

        
        #region Overrides of AbstractAtomicWorkload

        public override decimal DataSize_GiB
        {
            // Example: 10 TiB becomes 10240 GiB, which is passed with the growth percentage and
            // the year count to Util.ApplyAnnualGrowth.
            get { return Util.ApplyAnnualGrowth(MyUseCase.DataSize_TiB * 1024, MyUseCase.DataGrowthPerYear_Percent, YearsSincePurchase); }
        }

        #endregion

        #region Implementation of IGenericWorkload

    
        /// <summary>
        /// Passes through the use case's current value, so edits show up without rebuilding the
        /// workload.
        /// </summary>
        public decimal InternalDuplication_Percent
        {
            get { return MyUseCase.InternalDuplication_Percent; }
        }

        public decimal BlockTurnOverPerActiveDay_Percent
        {
            get { return MyUseCase.BlockTurnOverPerActiveDay_Percent; }
        }

        public decimal BlockTurnOverDailyOverlap_Percent
        {
            get { return MyUseCase.BlockTurnOverDailyOverlap_Percent; }
        }

        public int ActiveDaysPerWeek
        {
            get { return MyUseCase.ActiveDaysPerWeek; }
        }
        
        #region Abstract items
        public override string DefaultName
        {
            // A use case named "file sharing" gives "file sharing data".
            get { return UseCase.Name + " data"; }
        }
        #endregion
        
        #endregion
    }

    #endregion




    #region Media requirements

    /// <summary>
    /// Pairs a label with a delegate that picks one figure out of a size requirement, so callers
    /// can iterate over the components by name.
    /// </summary>
    public class MediaRequirementExtractor
    {
        public delegate decimal MediaRequirementExtractorMethod(MediaRequirementSize_GiB info);

        public MediaRequirementExtractor(string name, MediaRequirementExtractorMethod method)
        {
            Name = name;
            Method = method;
        }

        /// <summary>
        /// Builds a new list on every read, in the order data, dedupe benefit, clone, snapshot,
        /// free space. Changes to a returned list do not affect later reads.
        /// </summary>
        public static List<MediaRequirementExtractor> DefaultExtractors
        {
            get
            {
                return new List<MediaRequirementExtractor>
                           {
                               new MediaRequirementExtractor(
                                   "DataSize",
                                   (MediaRequirementSize_GiB size) => { return size.DataSize_GiB; }),
                               new MediaRequirementExtractor(
                                   "Benefit from Dedupe",
                                   (MediaRequirementSize_GiB size) => { return size.BenefitFromDeDup_GiB; }),
                               new MediaRequirementExtractor(
                                   "Clone Cost",
                                   (MediaRequirementSize_GiB size) => { return size.CloneCost_GiB; }),
                               new MediaRequirementExtractor(
                                   "Snapshot Cost",
                                   (MediaRequirementSize_GiB size) => { return size.SnapshotCost_GiB; }),
                               new MediaRequirementExtractor(
                                   "Free Space",
                                   (MediaRequirementSize_GiB size) => { return size.FreeSpace_GiB; })
                           };
            }
        }

        public string Name { get; set; }
        public MediaRequirementExtractorMethod Method { get; set; }
    }


    /// <summary>
    /// All figures are in GiB. The dedupe benefit is kept at or below zero, so adding it to the
    /// others lowers the total.
    /// </summary>
    public struct MediaRequirementSize_GiB
    {
        #region Implicts

        public decimal DataSize_GiB { get; set; }

        private decimal benefitFromDeDup_GiB;

        public decimal BenefitFromDeDup_GiB
        {
            get { return benefitFromDeDup_GiB; }
            set
            {
                // Zero is allowed. Any positive value throws ArgumentException and leaves the
                // stored value unchanged.
                if (value > 0)
                    throw new System.ArgumentException("Must be a negative value.", "BenefitFromDeDup_GiB");

                benefitFromDeDup_GiB = value;
            }
        }

        public decimal SnapshotCost_GiB { get; set; }

        public decimal CloneCost_GiB { get; set; }

        public decimal FreeSpace_GiB { get; set; }

        #endregion

        public decimal Total_GiB
        {
            // Example: data 100, benefit -20, clone 5, snapshot 10 and free space 25 give a total
            // of 120.
            get { return DataSize_GiB + BenefitFromDeDup_GiB + CloneCost_GiB + SnapshotCost_GiB + FreeSpace_GiB;}
        }


        /// <summary>
        /// Lets a requirement be used wherever a decimal is expected; the result is the total,
        /// without the breakdown.
        /// </summary>
        public static implicit operator decimal(MediaRequirementSize_GiB value)
        {
            return value.Total_GiB;
        }

        /// <summary>
        /// Divides every figure by slices. The 120 GiB example above divided by 4 gives 25, -5,
        /// 1.25, 2.5 and 6.25, totalling 30. Zero slices throws DivideByZeroException, and a
        /// negative count turns a nonzero benefit positive, which the setter rejects.
        /// </summary>
        public static MediaRequirementSize_GiB operator /(MediaRequirementSize_GiB value, int slices)
        {
            return new MediaRequirementSize_GiB
            {
                DataSize_GiB = value.DataSize_GiB / slices,
                BenefitFromDeDup_GiB = value.BenefitFromDeDup_GiB / slices,
                SnapshotCost_GiB = value.SnapshotCost_GiB / slices,
                CloneCost_GiB = value.CloneCost_GiB / slices,
                FreeSpace_GiB = value.FreeSpace_GiB / slices,
            };
        }
    }
    #endregion


    #region Custom workloads

    /// <summary>
    /// Expresses the logs portion of the Microsoft Exchange 2007 workload
    /// </summary>
    public class ExchangeLogAtomicWorkload : AbstractAtomicWorkload, ICustomAtomicWorkload
    {
        internal ExchangeLogAtomicWorkload(IUseCase useCase, int yearsSincePurchase) : base(useCase, yearsSincePurchase)
        {}

        #region Implementation of ICustomWorkload

        public override decimal DataSize_GiB
        {
            get
            {
                // Example with 1000 users, a 256 quota and 14 daily snapshots: 1 × (0.0125 +
                // 0.0764 × 14) = 1.0821, times 1024 = 1108.0704. That value then goes to
                // Util.ApplyAnnualGrowth with the crude growth percentage.
                var baseSize = CalculateBasicSize_GiB() * 1024;

                return Util.ApplyAnnualGrowth(baseSize, MyUseCase.CrudeGrowthPerYear_Percent, YearsSincePurchase);
            }
        }

        public override string DefaultName
        {
            get { return UseCase.Name + " logs"; }
        }

        public DerivedMediaRequirement DeriveMediaRequirementForVendorForSite(IVendor vendor, SiteBasis siteBasis)
        {
            return ExchangeMediaRequirement.Derive(this, vendor, siteBasis);
        }

        #endregion
        
        /// <summary>
        /// Uses an as-cast, so a use case of another type gives null and the size calculation
        /// throws NullReferenceException.
        /// </summary>
        private ExchangeUseCase MyUseCase
        {
            get { return UseCase as ExchangeUseCase; }
        }
        
        private decimal CalculateBasicSize_GiB()
        {
            // The daily retention count from the use case's provisioning options, 14 after
            // construction, scales the per-snapshot term of the formula.
            var numSnapshotsToKeep = MyUseCase.WorkloadProvisioningOptions.GaldaLor_SnapshotRetentionCountForDailySnapshots;
            var thousandUsers = ((decimal) MyUseCase.UserCount)/1000;
            // Only quotas of exactly 256 or 1024 have coefficients. Any other quota throws
            // ArgumentException.
            switch (MyUseCase.MailQuota_MiB)
            {
                case 256:
                    {
                        return thousandUsers * (0.0125m + 0.07640m * numSnapshotsToKeep);
                    }
                case 1024:
                    {
                        return thousandUsers * (0.0170m + 0.12070m * numSnapshotsToKeep);
                    }
                default:
                    {
                        throw new System.ArgumentException();
                    }
            }
        }
    }



    /// <summary>
    /// Exoresses the data portion of the Microsoft Exchange 2007 workload
    /// </summary>
    public class ExchangeDataAtomicWorkload : AbstractAtomicWorkload, ICustomAtomicWorkload
    {
        internal ExchangeDataAtomicWorkload(IUseCase useCase, int yearsSincePurchase) : base(useCase, yearsSincePurchase)
        {}

        #region Implementation of ICustomWorkload
        public override decimal DataSize_GiB
        {
            get
            {
                // Same inputs for the data part: 1 × (0.6413 + 0.0740 × 14) = 1.6773, times 1024 =
                // 1717.5552 before growth.
                var baseSize = CalculateBasicSize_GiB() * 1024;

                return Util.ApplyAnnualGrowth(baseSize, MyUseCase.CrudeGrowthPerYear_Percent, YearsSincePurchase);
            }
        }

        public override string DefaultName
        {
            get { return UseCase.Name + " data"; }
        }

        public DerivedMediaRequirement DeriveMediaRequirementForVendorForSite(IVendor vendor, SiteBasis siteBasis)
        {
            return ExchangeMediaRequirement.Derive(this, vendor, siteBasis);
        }
        #endregion
        
        private ExchangeUseCase MyUseCase
        {
            get { return UseCase as ExchangeUseCase; }
        }

        /// <summary>
        /// Public, unlike the log workload's version, but the formula has the same shape: thousands
        /// of users times a fixed term plus a per-daily-snapshot term, with coefficients chosen by
        /// quota.
        /// </summary>
        public decimal CalculateBasicSize_GiB()
        {
            var numSnapshotsToKeep = MyUseCase.WorkloadProvisioningOptions.GaldaLor_SnapshotRetentionCountForDailySnapshots;
            var thousandUsers = ((decimal)MyUseCase.UserCount) / 1000;

            switch (MyUseCase.MailQuota_MiB)
            {
                case 256:
                {
                    return thousandUsers * (0.6413m + 0.0740m * numSnapshotsToKeep);
                }

                case 1024:
                {
                    return thousandUsers * (1.825m + 0.08950m * numSnapshotsToKeep);
                }                    
                default:
                {
                    throw new System.ArgumentException();
                }
            }
        
        }
    }

    /// <summary>
    /// The Exchange workloads' disk need at one site: their data size on double-parity RAID at
    /// production and, when an offsite mirror is kept, at its recovery site; null elsewhere.
    /// </summary>
    internal static class ExchangeMediaRequirement
    {
        internal static DerivedMediaRequirement Derive(IAtomicWorkload workload, IVendor vendor, SiteBasis siteBasis)
        {
            var options = workload.UseCase.WorkloadProvisioningOptions;
            if (siteBasis != SiteBasis.Production && !(siteBasis == SiteBasis.ProductionRecovery && options.OffsiteMirrorKept))
                return null;
            var useSata = vendor is UnOptimizedGaldaLorVendor ? options.DiskChoice.StatusQuo_UseSata : options.DiskChoice.GaldaLor_UseSata;
            var slow = useSata || (siteBasis == SiteBasis.ProductionRecovery && !options.OffsiteMirrorHasMatchingPerformance);
            return new DerivedMediaRequirement(workload, new MediaRequirementSize_GiB { DataSize_GiB = workload.DataSize_GiB })
            {
                SiteBasis = siteBasis,
                ExpectedDriveSpeed = slow ? RoughDriveSpeed.Slow : RoughDriveSpeed.Fast,
                ExpectedRaidType = RoughRaidType.DoubleParityRaid
            };
        }
    }
    #endregion
}
