/*
 * Event handler delegates for the plugin's interface; wizard start and use case type selection
 * carry their own argument types, while the other events take plain EventArgs.
 */
using System;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
  public delegate void ExportToFileEventHandler(object sender, EventArgs e);
  public delegate void SaveToMyPortfolioEventHandler(object sender, EventArgs e);
  public delegate void StartWizardEventHandler(object sender, StartWizardEventArgs e);
  public delegate void StartWorkbenchEventHandler(object sender, EventArgs e);
  public delegate void UseCaseTypeSelectionEventHandler(object sender, 
    UseCaseTypeSelectionEventArgs args);
  public delegate void PageStatusChangedEventHandler(object sender, EventArgs e);
}
