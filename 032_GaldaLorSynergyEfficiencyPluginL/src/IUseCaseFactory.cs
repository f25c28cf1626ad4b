namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    /// <summary>
    /// Specifies a thing that can manufacture a use case when asked.
    /// </summary>
    public interface IUseCaseFactory
    {

        /// <summary>
        /// The name of this use case factory.
        /// </summary>
        string Name { get; }

        /// <summary>
        /// Creates a use case for the caller.
        /// </summary>
        IUseCase MakeUseCase();

        /// <summary>
        /// Creates a use case with the given name for the caller.
        /// </summary>
        IUseCase MakeUseCase(string name);
    }
}
