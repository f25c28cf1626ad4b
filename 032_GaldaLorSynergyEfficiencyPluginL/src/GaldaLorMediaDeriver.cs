/*
 * Derives the disk requirement of one generic workload at four sites: production, backup vault,
 * and a mirror of each. YieldMediaRequirements runs every entry of the site-to-method table and
 * drops sites that return null because their option is off. The production size adds data size, a
 * negative deduplication benefit, snapshot cost from a SnapshotConsumptionCalculator and clone
 * cost, then grows that subtotal by a reserved free-space share. The vault is priced from its own
 * retention schedule instead. Mirror methods rebuild the source requirement and re-target it with
 * CloneForMirror, and virtual members let a subclass change the deduplication, clone and
 * drive-speed rules.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public class GaldaLorMediaDeriver : IVendorSpecificMediaDeriver
    {
        public Dictionary<SiteBasis, SiteMediaRequirementCalculatorForGenericWorkloads> SiteMediaRequirementCalculators
        {
            // A new dictionary is built on every read. The methods it holds are bound to this
            // instance, so a subclass's overrides apply through them.
            get
            {
                return new Dictionary<SiteBasis,SiteMediaRequirementCalculatorForGenericWorkloads>() {
                    { SiteBasis.Production, DeterminePrimaryMediaRequirement },
                    { SiteBasis.Backup, DetermineSnapVaultMediaRequirement },
                    { SiteBasis.ProductionRecovery, DeterminePrimaryMirrorMediaRequirement },
                    { SiteBasis.BackupRecovery, DetermineSnapVaultMirrorMediaRequirement }
                };
            }
        }

        public static decimal CalculateOverheadGivenSizeAndExpectedOverheadProportion_Pct(
            decimal size,
            decimal freeProportion_Pct)
        {
            // Returns the amount to add so that it forms freeProportion_Pct of the grown total.
            // Size 100 at 20% gives 1/0.8 − 1 = 0.25, so 25 is added, and 25 is 20% of 125. A
            // value of 100 divides by zero and throws DivideByZeroException.
            decimal mult = freeProportion_Pct / 100;
            decimal inverseMult = 1 - mult;
            decimal totalMult = (1 / inverseMult) - 1;
            decimal availableSpace = size * totalMult;
            return availableSpace;
        }

        public IEnumerable<DerivedMediaRequirement> YieldMediaRequirements(IGenericAtomicWorkload workload)
        {
            // The query is deferred, so the calculators run each time the result is enumerated,
            // not when this method returns.
            var quries = from calc in SiteMediaRequirementCalculators
                         let getMediaRequirementForThisSite = calc.Value
                         select new { calc, getMediaRequirementForThisSite };

            var query = from a in quries
                        let requirement = a.getMediaRequirementForThisSite.Invoke(workload)
                        where requirement != null
                        select requirement;

            return query;
        }

        public DerivedMediaRequirement DeterminePrimaryMediaRequirement(IGenericAtomicWorkload atomicWorkload)
        {
            // Production always expects double-parity RAID, and its drive speed comes from the
            // disk choice.
            var requirement = new DerivedMediaRequirement(atomicWorkload, CalculatePrimaryMediaRequirementSize_GiB(atomicWorkload));
            requirement.SiteBasis = SiteBasis.Production;
            requirement.ExpectedDriveSpeed = DetermineRoughDriveSpeedBySiteBasisFromOurUseCaseDiskChoice(atomicWorkload.UseCase, SiteBasis.Production);
            requirement.ExpectedRaidType = RoughRaidType.DoubleParityRaid;
            return requirement;
        }

        public DerivedMediaRequirement DetermineSnapVaultMirrorMediaRequirement(IGenericAtomicWorkload atomicWorkload)
        {
            var useCaseProvOptions = atomicWorkload.UseCase.WorkloadProvisioningOptions;

            // A vault mirror needs both the vault and its mirroring enabled. The vault requirement
            // is recomputed here rather than shared.
            if (useCaseProvOptions.GaldaLor_SnapVaultEnabled && useCaseProvOptions.GaldaLor_SnapVaultMirrored)
            {
                var primaryMirror = DetermineSnapVaultMediaRequirement(atomicWorkload);
                var mirrorMatchesPerformance = useCaseProvOptions.OffsiteMirrorHasMatchingPerformance;
                // CloneForMirror moves the site to its recovery counterpart and resets the speed
                // to slow unless the offsite mirror matches performance.
                var mirror = primaryMirror.CloneForMirror(mirrorMatchesPerformance);
                return mirror;
            }

            return null;
        }

        public DerivedMediaRequirement DeterminePrimaryMirrorMediaRequirement(IGenericAtomicWorkload atomicWorkload)
        {
            var useCaseProvOptions = atomicWorkload.UseCase.WorkloadProvisioningOptions;

            if (useCaseProvOptions.OffsiteMirrorKept)
            {
                var primaryMirror = DeterminePrimaryMediaRequirement(atomicWorkload);
                var mirrorMatchesPerformance = useCaseProvOptions.OffsiteMirrorHasMatchingPerformance;
                var mirror = primaryMirror.CloneForMirror(mirrorMatchesPerformance);
                return mirror;
            }

            return null;
        }

        public MediaRequirementSize_GiB CalculatePrimaryMediaRequirementSize_GiB (IGenericAtomicWorkload atomicWorkload)
        {
            var requirement = new MediaRequirementSize_GiB
            {
                DataSize_GiB = atomicWorkload.DataSize_GiB,
                BenefitFromDeDup_GiB = CalculateBenefitFromDeDup_GiB(atomicWorkload),
                SnapshotCost_GiB = CalculateSnapshotOverhead_GiB(atomicWorkload),
                CloneCost_GiB = CalculateCloneOverhead_GiB(atomicWorkload)
            };
            // Free space must be set last because it is derived from requirement.Total_GiB as read
            // from the fields set above.
            requirement.FreeSpace_GiB = CalculateFreeSpace_GiB(atomicWorkload, requirement.Total_GiB);
            return requirement;
        }

        public virtual decimal CalculateBenefitFromDeDup_GiB(IGenericAtomicWorkload atomicWorkload)
        {
            var useCaseProvOptions = atomicWorkload.UseCase.WorkloadProvisioningOptions;

            if (!useCaseProvOptions.GaldaLor_UseDeDuplication)
            {
                return 0;
            }
            
            // Example: 500 GiB with 20% internal duplication gives −100 GiB, and the negative sign
            // makes it reduce the total.
            var benefit = atomicWorkload.DataSize_GiB * (atomicWorkload.InternalDuplication_Percent / 100);
            return 0 - benefit;
        }

        public virtual decimal CalculateCloneOverhead_GiB(IGenericAtomicWorkload atomicWorkload)
        {
            var useCaseProvOptions = atomicWorkload.UseCase.WorkloadProvisioningOptions;
            // Both paths return 0, so primary clones never add capacity here; subclasses override
            // this.
            if (!useCaseProvOptions.GaldaLor_ClonesEnabled)
            {
                return 0;
            }
            //clone cost is zero - at least for primary storage
            return 0;
        }

        //note that these free space calcs depend on knowing the subtotal of workload+deDup+snapshots
        //because the free space is a function of all those data points
        public decimal CalculateFreeSpace_GiB(IAtomicWorkload atomicWorkload, decimal subTotalSoFar_GiB)
        {
            var useCaseThinProvOptions = atomicWorkload.UseCase.WorkloadProvisioningOptions.ThinProvisioning;
            decimal desiredFreeSpace_Pct;
            desiredFreeSpace_Pct = useCaseThinProvOptions.ExpectedFreeSpace_Pct;
            if (useCaseThinProvOptions.GaldaLor_UseThinProvisioning)
            {
                // With thin provisioning the reserved share is scaled down, so 20% expected free
                // space at a proportion of 50 becomes 10%.
                desiredFreeSpace_Pct *= useCaseThinProvOptions.GaldaLor_FreeSpaceProportionToThinProvision / 100;                
            }
            return CalculateOverheadGivenSizeAndExpectedOverheadProportion_Pct(subTotalSoFar_GiB, desiredFreeSpace_Pct);
        }

        public decimal CalculateFreeSpaceForSnapVault_GiB(IAtomicWorkload atomicWorkload, decimal subTotalSoFar_GiB)
        {
            var svFreeSpace_Percent = atomicWorkload.UseCase.WorkloadProvisioningOptions.GaldaLor_SnapVaultFreeSpace;
            return CalculateOverheadGivenSizeAndExpectedOverheadProportion_Pct(subTotalSoFar_GiB, svFreeSpace_Percent);
        }

        public decimal CalculateSnapshotOverhead_GiB(IGenericAtomicWorkload workload)
        {
            var calc = MakeSnapshotConsumptionCalculator(workload);

            var snapshotOverheadFactor = calc.CalculateSnapshotOverheadFactor();

            // Example: a factor of 0.31 on 1000 GiB of data gives 310 GiB.
            var overhead_GiB = snapshotOverheadFactor * workload.DataSize_GiB;
            return overhead_GiB;
        }

        public DerivedMediaRequirement DetermineSnapVaultMediaRequirement(IGenericAtomicWorkload atomicWorkload)
        {
            var svProvisioningOptions = atomicWorkload.UseCase.WorkloadProvisioningOptions;
            if (!svProvisioningOptions.GaldaLor_SnapVaultEnabled)
            {
                return null;
            }

            // The vault keeps whichever schedule spans more days, counting monthly snapshots as 30
            // days and weekly ones as 7. For example, 12 monthly (360) against 52 weekly (364)
            // yields 364.
            int snapshotCountForMostExpensiveSchedule = Math.Max(
                ((svProvisioningOptions.GaldaLor_SnapVaultRetentionCountForMonthlySnapshots) * 30), 
                (svProvisioningOptions.GaldaLor_SnapVaultRetentionCountForWeeklySnapshots) * 7);

            
            //snapvault capacity is measured in terms of days' worth of snapshots
            decimal turnoverFactor = atomicWorkload.BlockTurnOverPerActiveDay_Percent / 100;
            // size_GiB holds a multiple of data size, not an amount. 2% turnover over 364 days
            // gives 7.28, so 100 GiB of data carries 728 GiB of snapshot cost.
            decimal size_GiB = turnoverFactor * snapshotCountForMostExpensiveSchedule;

            // Vault copies get no deduplication or clone allowance, and their free space uses the
            // vault's own percentage.
            var requirement1 = new MediaRequirementSize_GiB
            {
                DataSize_GiB = atomicWorkload.DataSize_GiB,
                BenefitFromDeDup_GiB = 0,
                SnapshotCost_GiB = atomicWorkload.DataSize_GiB * size_GiB,
                CloneCost_GiB = 0
            };
            requirement1.FreeSpace_GiB = CalculateFreeSpaceForSnapVault_GiB(atomicWorkload, requirement1.Total_GiB);

            var requirement = new DerivedMediaRequirement(atomicWorkload, requirement1);
            requirement.SiteBasis = SiteBasis.Backup;
            requirement.ExpectedRaidType = RoughRaidType.DoubleParityRaid;
            requirement.ExpectedDriveSpeed = DetermineRoughDriveSpeedBySiteBasisFromOurUseCaseDiskChoice(atomicWorkload.UseCase, SiteBasis.Backup);
            return requirement;
        }

        public virtual RoughDriveSpeed DetermineRoughDriveSpeedForPrimaryStorageFromOurUseCaseDiskChoice(IUseCase useCase)
        {
            var diskChoiceOptions = useCase.WorkloadProvisioningOptions.DiskChoice;
            // The SATA choice maps to slow drives, and anything else maps to fast.
            if (diskChoiceOptions.GaldaLor_UseSata)
            {
                return RoughDriveSpeed.Slow;
            }
            return RoughDriveSpeed.Fast;
        }

        public RoughDriveSpeed DetermineRoughDriveSpeedBySiteBasisFromOurUseCaseDiskChoice(IUseCase useCase, SiteBasis siteBasis)
        {
            var diskSpeedForPrimaryDataPool = DetermineRoughDriveSpeedForPrimaryStorageFromOurUseCaseDiskChoice(useCase);
            var useCaseProvOptions = useCase.WorkloadProvisioningOptions;

            // Only the production mirror can inherit the primary speed, and backup sites are
            // always slow. Any other site value throws NotImplementedException.
            switch (siteBasis)
            {
                case SiteBasis.Production:
                    return diskSpeedForPrimaryDataPool;
                case SiteBasis.ProductionRecovery:
                    if (useCaseProvOptions.OffsiteMirrorHasMatchingPerformance)
                    {
                        return diskSpeedForPrimaryDataPool;
                    }
                    return RoughDriveSpeed.Slow;
                case SiteBasis.Backup:
                    return RoughDriveSpeed.Slow;
                case SiteBasis.BackupRecovery:
                    return RoughDriveSpeed.Slow;
                default:
                    throw new NotImplementedException();
            }
        }

        private SnapshotConsumptionCalculator MakeSnapshotConsumptionCalculator(IGenericAtomicWorkload workload)
        {
            var useCase = workload.UseCase;
            var useCaseProvOptions = useCase.WorkloadProvisioningOptions;

            // Workload percentages become factors here by dividing by 100, which are the units the
            // calculator prices in.
            return new SnapshotConsumptionCalculator
            {
                EnableSnapshots = useCaseProvOptions.GaldaLor_SnapshotsEnabled,
                ActiveDaysPerWeek = workload.ActiveDaysPerWeek,
                BlockTurnOverDailyOverlap_Factor = workload.BlockTurnOverDailyOverlap_Percent / 100,
                BlockTurnOverPerDay_Factor = workload.BlockTurnOverPerActiveDay_Percent / 100,
                SnapshotRetentionCountForDailySnapshots = useCaseProvOptions.GaldaLor_SnapshotRetentionCountForDailySnapshots,
                SnapshotRetentionCountForWeeklySnapshots = useCaseProvOptions.GaldaLor_SnapshotRetentionCountForWeeklySnapshots
            };
        }
    }
}
