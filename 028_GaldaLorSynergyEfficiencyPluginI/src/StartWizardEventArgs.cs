/*
 * Carries an optional use case with a wizard start request; the parameterless constructor leaves
 * UseCase null, and only subclasses can change it after construction.
 */
using GaldaLor.Synergy.EfficiencyPlugin.Logic;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    /// <summary>Besides being an EventArg to initiate a wizard, 
    /// also can be used to specify which UseCase if any
    /// the wizard is specific to.</summary>
    public class StartWizardEventArgs
    {
        #region constructors

        public StartWizardEventArgs()
            : this(null)
        {
        }

        public StartWizardEventArgs(IUseCase useCase)
        {
            UseCase = useCase;
        }

        #endregion constructors

        #region properties

        public IUseCase UseCase { get; protected set; }

        #endregion properties
    }
}
