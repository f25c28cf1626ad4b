/*
 * Pairs a display name with a delegate that builds a use case from a name, so callers can create
 * use cases without knowing their concrete type.
 */
using System;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    /// <summary>
    /// Holds a name and a method for producing new use-cases.
    /// </summary>
    public class UseCaseFactory : IUseCaseFactory
    {    
        public delegate IUseCase UseCaseFactoryMethod(string name);
        
        public UseCaseFactory(string name, UseCaseFactoryMethod factoryMethod)
        {
            Name = name;
            FactoryMethod = factoryMethod;
        }

        /// <summary>
        /// Uses a fresh GUID string as the name. The lambda ignores its argument, so every use case
        /// it makes comes from GenericUseCase's parameterless constructor.
        /// </summary>
        public UseCaseFactory()
            : this(
            Guid.NewGuid().ToString(),
            (String n) => new GenericUseCase())
        {}
            
        #region IUseCaseFactory implementation

        /// <summary>
        /// User readable name of the use-case factory
        /// </summary>
        public string Name { get; set; }

        /// <summary>
        /// Creates new instances of use-cases from a name.
        /// </summary>
        public UseCaseFactoryMethod FactoryMethod { get; set; }

        /// <summary>
        /// Creates a use-case named after this factory
        /// </summary>
        public IUseCase MakeUseCase()
        {
            // Passes the factory's own Name. If FactoryMethod is null, this throws
            // NullReferenceException.
            return FactoryMethod(Name);
        }

        /// <summary>
        /// Creates a use-case with a specific name 
        /// </summary>
        public IUseCase MakeUseCase(string name)
        {
            return FactoryMethod(name);
        }

        #endregion
    }
}
