/*
 * Variant of GaldaLorMediaDeriver that drops the savings: deduplication never reduces size, and
 * each enabled clone costs a full copy of the data. Drive speed follows the StatusQuo_UseSata
 * choice instead of the GaldaLor one, while the snapshot, vault and free-space rules are inherited
 * unchanged.
 */
namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public class UnOptimizedGaldaLorMediaDeriver : GaldaLorMediaDeriver, IVendorSpecificMediaDeriver
    {
        public override decimal CalculateBenefitFromDeDup_GiB(IGenericAtomicWorkload atomicWorkload)
        {
            return 0;
        }
        public override decimal CalculateCloneOverhead_GiB(IGenericAtomicWorkload atomicWorkload)
        {
            var useCaseProvOptions = atomicWorkload.UseCase.WorkloadProvisioningOptions;
            if (!useCaseProvOptions.GaldaLor_ClonesEnabled)
            {
                return 0;
            }
            // Example: 200 GiB with a clone count of 3 adds 600 GiB.
            return atomicWorkload.DataSize_GiB * useCaseProvOptions.GaldaLor_CloneCountForFullWorkoad;
        }
        public override RoughDriveSpeed DetermineRoughDriveSpeedForPrimaryStorageFromOurUseCaseDiskChoice(IUseCase useCase)
        {
            var diskChoiceOptions = useCase.WorkloadProvisioningOptions.DiskChoice;
            if (diskChoiceOptions.StatusQuo_UseSata)
            {
                return RoughDriveSpeed.Slow;
            }
            return RoughDriveSpeed.Fast;
        }
    }
}
