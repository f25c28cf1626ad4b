/*
 * Defines the contracts of the sizing model. A use case yields atomic workloads for a given year.
 * For generic workloads, a vendor's dictionary maps each SiteBasis to a calculator delegate that
 * turns a workload into a DerivedMediaRequirement, while custom workloads derive their own
 * requirement from a vendor and site. Hardware determination takes a SiteAndPoolAllocator and a
 * GetsModelHint callback and returns per-site hardware. Each site's hardware lists per-pool shelf,
 * drive and storage system details and can summarize them across the site.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using static com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics;
using System.ComponentModel;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
   #pragma warning disable 1591

    /// <summary>
    /// A use case that has the generic properties most use cases want.
    /// </summary>
    public interface IProvidesGenericUseCaseProperties : IUseCase
    {
        /// <summary>
        /// Use cases hold sizes in TiB while atomic workloads report DataSize_GiB, so values passed
        /// between the two levels need converting.
        /// </summary>
        decimal DataSize_TiB { get; set; }
        decimal BlockTurnOverPerActiveDay_Percent { get; set; }
        decimal BlockTurnOverDailyOverlap_Percent { get; set; }
        int ActiveDaysPerWeek { get; set; }
        /// <summary>
        /// Util.ApplyAnnualGrowth takes its rate in this form and divides it by 100, so 10 there
        /// means 10% growth a year.
        /// </summary>
        decimal DataGrowthPerYear_Percent { get; set; }
        decimal InternalDuplication_Percent { get; set; }
    }

    public delegate void CalculateResultsHandler(object sender, EventArgs e);

    /// <summary>
    /// Determines site hardware to meet a requirement.
    /// </summary>
    public interface IDeterminesSiteHardware
    {
        /// <summary>
        /// The GetsModelHint argument maps a site and storage pool to a BoundPlatformOSRow, and
        /// implementations receive it together with the allocator for each call.
        /// </summary>
        IEnumerable<ISiteHardware> DetermineSiteHardwareToMeetCapacityRequirements(SiteAndPoolAllocator allocator, GetsModelHint modelHinter);
    }

    /// <summary>
    /// Indicates a site's provisioned hardware for GaldaLor.
    /// </summary>
    public interface ISiteHardware
    {
        Site Site { get; }

        /// <summary>
        /// Storage system information exists at two levels: shared by the whole site here, and
        /// dedicated to one pool in IPoolHardware.
        /// </summary>
        StorageSystemInformation SiteSharedStorageSystemInformation { get; }

        ReadOnlyCollection<IPoolHardware> PoolHardware { get; }

        /// <summary>
        /// Produces a summary of the shelf hardware being used.
        /// </summary>
        IEnumerable<ShelfInformation> SummarizeShelfInformation();

        /// <summary>
        /// Produces a summary of the disk hardware being used.
        /// </summary>
        IEnumerable<DriveInformation> SummarizeDriveInformation();

        /// <summary>
        /// Produces a summary of GaldaLor hardware being used.
        /// </summary>
        IEnumerable<StorageSystemInformation> SummarizeStorageSystemInformation();
    }

    /// <summary>
    /// Repeats three of ISiteHardware's properties without its summary methods. The two interfaces
    /// are not related by inheritance, so one cannot be passed where the other is expected.
    /// </summary>
    public interface IGaldaLorSiteSolutionDetails
    {
         Site Site { get; }

         ReadOnlyCollection<IPoolHardware> PoolHardware { get; }

         StorageSystemInformation SiteSharedStorageSystemInformation { get; }
    }


    public interface IPoolHardware
    {
        StoragePool StoragePool { get; }

        ShelfInformation ShelfInformation { get; }

        DriveInformation DriveInformation { get; }

        StorageSystemInformation PoolDedicatedStorageSystemInformation { get; }
    }


    /// <summary>
    /// Indicates rough drive speed from slow to fast, i.e. 7200RPM -> 10,000RPM -> "SSD".
    /// </summary>
    public enum RoughDriveSpeed
    {
        /// <summary>
        /// The underlying values run 0, 1, 2 from slow to fast, so comparisons follow this order,
        /// and reordering the members would change them.
        /// </summary>
        Slow,
        Medium,
        Fast
    }

    /// <summary>
    /// Indicates a very coarse look at disk configuration.
    /// </summary>
    public enum RoughRaidType
    {
        SingleParityRaid,
        MirrorsAndStripes,
        DoubleParityRaid,
        MirroredDoubleParityRaid
    }

    /// <summary>
    /// A mapping between site and media requirements.
    /// </summary>
    public interface IVendor
    {
        string Name { get; }

        /// <summary>
        /// The indexer throws KeyNotFoundException for a SiteBasis with no entry.
        /// IVendorSpecificMediaDeriver exposes the same dictionary shape, but IVendor does not
        /// inherit from it.
        /// </summary>
        Dictionary<SiteBasis, SiteMediaRequirementCalculatorForGenericWorkloads> SiteMediaRequirementCalculators { get; }
    }

    /// <summary>
    /// Represents a particular use of storage.
    /// </summary>
    public interface IUseCase : INotifyPropertyChanged
    {
        decimal NominalSize_TiB { get; }

        //Controls ALL provisioning logic
        UseCaseProvisioningOptions WorkloadProvisioningOptions { get; set; }

        string Name { get; set; }

        /// <summary>
        /// Takes the same year count that Util.ApplyAnnualGrowth compounds over, where 0 is the
        /// purchase year and leaves sizes unchanged.
        /// </summary>
        IEnumerable<IAtomicWorkload> YieldAtomicWorkloadsForYear(int yearsSincePurchase);
    }

    /// <summary>
    /// Indicates a thing that can derive media requirements.
    /// </summary>
    public interface IVendorSpecificMediaDeriver
    {
        /// <summary>
        /// Maps sites to their media calculation method.
        /// </summary>
        Dictionary<SiteBasis, SiteMediaRequirementCalculatorForGenericWorkloads> SiteMediaRequirementCalculators { get; }
    }

    /// <summary>
    /// A homogeneous, non-divisible unit of use within a use case.
    /// </summary>
    public interface IAtomicWorkload : INotifyPropertyChanged
    {
        string Name { get; }

        IUseCase UseCase { get; }

        int YearsSincePurchase { get; }

        decimal DataSize_GiB { get; }
    }

    /// <summary>
    /// An atomic workload type that can derive its own media needs.
    /// A plugin extends this atomic workload with some behavior. Each
    /// workload derives its own recommended storage, in this case, for GaldaLor.
    /// </summary>
    public interface ICustomAtomicWorkload : IAtomicWorkload
    {
        /// <summary>
        /// Custom workloads choose their requirement from the vendor and site directly, rather than
        /// going through a vendor's calculator dictionary.
        /// </summary>
        DerivedMediaRequirement DeriveMediaRequirementForVendorForSite(IVendor vendor, SiteBasis site);
    }

    /// <summary>
    /// Specifies a function that determine a media requirement given an atomic workload.
    /// </summary>
    public delegate DerivedMediaRequirement SiteMediaRequirementCalculatorForGenericWorkloads(IGenericAtomicWorkload atomicWorkload);

    /// <summary>
    /// An atomic workload as a standard storage system would see it.
    /// </summary>
    public interface IGenericAtomicWorkload : IAtomicWorkload
    {
        decimal InternalDuplication_Percent { get; }
        decimal BlockTurnOverPerActiveDay_Percent { get; }
        decimal BlockTurnOverDailyOverlap_Percent { get; }
        int ActiveDaysPerWeek { get; }
    }

    /// <summary>
    /// Indicates a physical location in a "Customer specific location".
    /// </summary>
    public enum SiteBasis
    {
        /// <summary>
        /// Used as the key of the calculator dictionaries, so each value needs its own entry there
        /// to be looked up.
        /// </summary>
        Production,
        Backup,
        ProductionRecovery,
        BackupRecovery
    }
    #pragma warning restore 1591
}
