/*
 * A generic use case with preset inputs for file sharing. The parameterless constructor names it
 * "file sharing".
 */
namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public class FileSharingUseCase : GenericUseCase
    {
        public FileSharingUseCase(string name) : base(name)
        {}

        public FileSharingUseCase() : base("file sharing")
        {}

        /// <summary>
        /// GenericUseCase's constructors call this, so these values replace the base zeros. Because
        /// they go through the setters, they raise notifications.
        /// </summary>
        public override void SetDefaultGenericUseCaseProperties()
        {
            BlockTurnOverPerActiveDay_Percent = 0.5M;
            DataGrowthPerYear_Percent = 30M;
            InternalDuplication_Percent = 30M;
            DataSize_TiB = 10.0M;
        }
    }
}
