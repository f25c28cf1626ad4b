using GaldaLor.Synergy.EfficiencyPlugin.Logic;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
  #region IConsumesEfficiencyEngine interface

  /// <summary>
  /// Provides a common point of access to the <see cref="T:EfficiencyEngine"/>
  /// </summary>
  /// <remarks>This interface is intended to serve as a means of avoiding many
  /// specific previsions for passing (typesafely) an interface reference to an
  /// <see cref="T:EfficiencyEngine"/> instance to multiple dialogs, forms,
  /// views, and presenters.</remarks>
  public interface IConsumesEfficiencyEngine
  {
    /// <summary>
    /// Gets/sets the <see cref="T:EfficiencyEngine"/>.
    /// </summary>
    EfficiencyEngine EfficiencyEngine { get; set; }
  }
  #endregion

}
