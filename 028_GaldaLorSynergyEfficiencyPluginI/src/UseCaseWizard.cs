/*
 * Builds a setup wizard either from scratch or around an existing use case. A new scenario starts
 * with a start page and a type selection page, and leaving the selection page forward replaces any
 * earlier set with the chosen use case's pages: its property page, a technology selection page,
 * one property page per storage technology, and a finish page. Every page goes through AddPage,
 * which hooks the four navigation events that RemovePage later unhooks. CurrentUseCase holds the
 * chosen or edited use case and is cleared when the wizard is cancelled.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.Wizard;
using System.Globalization;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
  public class UseCaseWizard : Wizard.Wizard
  {
    public UseCaseWizard(EfficiencyEngine engine)
      :
      this(engine, null)
    {
    }

    /// <summary>
    /// Both properties are assigned before InitializePages runs, because it reads CurrentUseCase in
    /// edit mode and EfficiencyEngine.UseCaseFactories otherwise.
    /// </summary>
    public UseCaseWizard(EfficiencyEngine engine, IUseCase useCase)
    {
      EfficiencyEngine = engine;
      CurrentUseCase = useCase;
      InitializeComponent();
      InitializePages(useCase);
    }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Browsable(false)]
    public IUseCase CurrentUseCase { get; protected set; }

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    [Browsable(false)]
    public EfficiencyEngine EfficiencyEngine { get; set; }

    /// <summary>
    /// Counts upward from 1 until "{Name} {index}" matches no existing name exactly (ordinal,
    /// case-sensitive); for a use case named "Backup" with "Backup 1" and "Backup 2" taken, the
    /// result is "Backup 3". A null collection always yields index 1.
    /// </summary>
    public static string GenerateDefaultUseCaseInstanceName(IUseCase useCase,
      IEnumerable<IUseCase> useCases)
    {
      int index = 1;
      string name = string.Empty;
      while(true)
      {
        name = string.Format("{0} {1}", useCase.Name, index);
        bool conflict = false;
        if (useCases != null)
          foreach (IUseCase uc in useCases)
          {
            if (uc.Name == name)
            {
              conflict = true;
              break;
            }
          }

        if (!conflict)
          break;

        ++index;
      }
      return name;
    }

    /// <summary>
    /// Wires up the wizard pages and performs initial setup.
    /// </summary>
    /// <param name="useCase">The specified <see cref="T:IUseCase"/>. Note
    /// that this may be <code>null</code>.</param>
    private void InitializePages(IUseCase useCase)
    {
      // A specific use case instance is supplied to skip the initial use
      // case type selection pages.
      bool isEditInstance = useCase != null;
      if (isEditInstance)
      {
        // Edit mode creates no start or selection pages, so startPage and useCaseSelectionPage
        // stay null, and passing true keeps the existing instance name.
        InitializeUseCasePages(CurrentUseCase, isEditInstance);
        ActivatePage(useCasePage);
        return;
      }

      startPage = new StartPage();
      startPage.StatusText = Properties.Resources.StartPage_StatusText;
      AddPage(startPage);

      useCaseSelectionPage = new UseCaseTypeSelectionPage(EfficiencyEngine.UseCaseFactories);
      useCaseSelectionPage.StatusText = Properties.Resources.UseCaseSelect_StatusText;
      // Choosing a type advances at once, which triggers the forward closing of the selection page
      // and so builds the use case pages.
      useCaseSelectionPage.UseCaseTypeSelected +=UseCaseSelectionPage_UseCaseTypeSelected;
      
      AddPage(useCaseSelectionPage);

      ActivatePage(startPage);
    }
    
    private void AddPage(WizardPage page)
    {
      AddPage(page, false);
    }

    private void AddPage(WizardPage page, bool isFinishPage)
    {
      // Only the page added with isFinishPage true is marked as the finish page; all others are
      // added through the overload that passes false.
      page.IsFinishPage = isFinishPage;
      page.ClosingFromBack += new PageEventHandler(WizardPage_ClosingFromBack);
      page.ClosingFromNext += new PageEventHandler(WizardPage_ClosingFromNext);
      page.ShowFromBack += new PageEventHandler(WizardPage_ShowFromBack);
      page.ShowFromNext += new PageEventHandler(WizardPage_ShowFromNext);
      base.AddPage(page);
    }

    private void RemovePage(WizardPage page)
    {
      page.ClosingFromBack -= new PageEventHandler(WizardPage_ClosingFromBack);
      page.ClosingFromNext -= new PageEventHandler(WizardPage_ClosingFromNext);
      page.ShowFromBack -= new PageEventHandler(WizardPage_ShowFromBack);
      page.ShowFromNext -= new PageEventHandler(WizardPage_ShowFromNext);
      base.RemovePage(page);
    }

    private void ResetForNewUseCase(IUseCase useCase)
    {
      SuspendLayout();
      wizardStatus.SuspendLayout();

      RemovePagesForCurrentUseCase();
      InitializeUseCasePages(useCase, false);

      ResumeLayout();
      wizardStatus.ResumeLayout();
    }

    private void RemovePagesForCurrentUseCase()
    {
      // The Contains guards let this run before any use case pages exist, such as on the first
      // selection, when useCasePage is still null.
      if (Pages.Contains(useCasePage))
        RemovePage(useCasePage);
      useCasePage = null;

      if (Pages.Contains(storageTechSelectionPage))
        RemovePage(storageTechSelectionPage);
      
      foreach (StorageTechPropertyPage page in storageTechPropertyPageList)
      {
        if (Pages.Contains(page))
          RemovePage(page);
      }
      // Clearing the list lets InitializeUseCasePages refill it with pages bound to the new use
      // case instead of appending to the old ones.
      storageTechPropertyPageList.Clear();
      
      if (Pages.Contains(finishPage))
        RemovePage(finishPage);
    }

    private void InitializeUseCasePages(IUseCase useCase, bool editUseCase)
    {
      UseCasePropertyPage ucPage = UseCasePageMapper.CreateUseCasePropertyPageForUseCase(useCase);
      ucPage.EfficiencyEngine = EfficiencyEngine;
      // For a new instance the name is first set to its title-cased form so the generated default
      // builds on it, e.g. "backup" becomes "Backup 1". In edit mode only the status text and
      // title use the title-cased form and the stored name is left as it is.
      string name = CultureInfo.CurrentCulture.TextInfo.ToTitleCase(useCase.Name);
      if (!editUseCase)
      {
        useCase.Name = name;
        useCase.Name = GenerateDefaultUseCaseInstanceName(useCase, 
          EfficiencyEngine.UseCases);
      }
      string statusTextFormat = Properties.Resources.UseCasePage_StatusText;
      ucPage.StatusText = string.Format(statusTextFormat, name);
      statusTextFormat = Properties.Resources.UseCasePage_Title;
      ucPage.Title = string.Format(statusTextFormat, name);
      useCasePage = ucPage;
      AddPage(ucPage);

      // The iterator is run once into the list, so the selection page and the added pages share
      // the same page instances.
      foreach(StorageTechPropertyPage page in YieldStorageTechPropertyPages(useCase))
      {
        storageTechPropertyPageList.Add(page);
      }

      storageTechSelectionPage = new StorageTechSelectionPage(storageTechPropertyPageList);
      storageTechSelectionPage.StatusText =
        Properties.Resources.TechSelectionPage_StatusText;
      AddPage(storageTechSelectionPage);

      // Pages are added in this order: use case page, technology selection page, technology pages,
      // finish page.
      AddStorageTechPropertyPages(storageTechPropertyPageList);

      finishPage = new FinishPage();
      finishPage.StatusText = Properties.Resources.FinishPage_StatusText;
      AddPage(finishPage, true);
    }

    private StorageTechPropertyPage CreateStorageTechPropertyPage(Type type, string name,
      IUseCase useCase)
    {
      // The page type needs a constructor taking the use case as its only argument; a type that is
      // not a StorageTechPropertyPage gives null here and the next line throws.
      StorageTechPropertyPage page =
        Activator.CreateInstance(type, new object[] { useCase }) as
        StorageTechPropertyPage;
      page.Title = name;
      page.Text = name;
      string statusTextFormat = Properties.Resources.TechPage_StatusText;
      page.StatusText = string.Format(statusTextFormat, name);
      // A technology page starts hidden unless its options are enabled.
      page.VisibleInWizard = page.OptionsEnabled;
      return page;
    }

    /// <summary>
    /// Sets up the wizard pages for the various storage technologies.
    /// </summary>
    private void AddStorageTechPropertyPages(
      IEnumerable<StorageTechPropertyPage> pages)
    {
      SuspendLayout();
      wizardStatus.SuspendLayout();
      foreach(StorageTechPropertyPage stpp in pages)
      {
        AddPage(stpp);
      }
      ResumeLayout();
      wizardStatus.ResumeLayout();
    }
    
    private void UseCaseSelectionPage_UseCaseTypeSelected(
      object sender, UseCaseTypeSelectionEventArgs args)
    {
      // Assumes the start page is currently displayed
      Next();
    }

    private void HandlePageClosing(PageEventArgs args, bool closingNext)
    {
      WizardPage page = args.Page;
      
      // Only the forward close of the type selection page does anything; backward closes and all
      // other pages pass through unchanged.
      if(closingNext && (page is UseCaseTypeSelectionPage))
      {
        // Just ensure we can move along pretty much immediately.
        page.ValidationStatus =
          WizardStatusPanel.PageValidationStatus.Complete;
        UseCaseTypeSelectionPage typeSelectionPage = page as UseCaseTypeSelectionPage;
        // A reference comparison, so going back and picking the same use case keeps the existing
        // pages and the values already entered on them.
        if (typeSelectionPage.SelectedUseCase != CurrentUseCase)
        {
          CurrentUseCase = typeSelectionPage.SelectedUseCase;
          ResetForNewUseCase(CurrentUseCase);
        }
      }
    }

    private void WizardPage_ClosingFromNext(object sender, PageEventArgs args)
    {
      HandlePageClosing(args, true);
    }

    private void WizardPage_ClosingFromBack(object sender, PageEventArgs args)
    {
      HandlePageClosing(args, false);
    }

    private void WizardPage_ShowFromNext(object sender, PageEventArgs e)
    {
    }
    
    private void WizardPage_ShowFromBack(object sender, PageEventArgs e)
    {
    }

    #region Iteration

    private IEnumerable<StorageTechPropertyPage> YieldStorageTechPropertyPages(
      IUseCase useCase)
    {
      Func<Type, string, StorageTechPropertyPage> createPropertyPage =
        (pageType, pageName) =>
          CreateStorageTechPropertyPage(pageType, pageName, useCase);

      // The yield order sets the order of the list and of the technology pages in the wizard.
      yield return createPropertyPage(typeof(SnapShotPropertyPage),
        Properties.Resources.SnapShot_Name);

      yield return createPropertyPage(typeof(SnapMirrorPropertyPage),
        Properties.Resources.SnapMirror_Name);

      yield return createPropertyPage(typeof(SnapVaultPropertyPage),
        Properties.Resources.SnapVault_Name);

      yield return createPropertyPage(typeof(ClonesPropertyPage),
        Properties.Resources.Clone_Name);

      yield return createPropertyPage(typeof(DiskChoicePropertyPage),
        Properties.Resources.SATA_Name);

      yield return createPropertyPage(typeof(DeDuplicationPropertyPage),
        Properties.Resources.DeDup_Name);

      yield return createPropertyPage(typeof(ThinProvisioningPropertyPage),
        Properties.Resources.ThinProv_Name);

    }

    #endregion
        
    private void UseCaseWizard_Cancelled(object sender, EventArgs e)
    {
      // Clearing the use case on cancel lets a caller tell a cancelled run from a finished one by
      // a null CurrentUseCase.
      CurrentUseCase = null;
    }
    
    private void UseCaseWizard_Finished(object sender, EventArgs e)
    {
    }

    #region Component Designer generated code

    // some pages are referenced elsewhere
    private StartPage startPage;
    private UseCaseTypeSelectionPage useCaseSelectionPage;
    private StorageTechSelectionPage storageTechSelectionPage;

    // as these are often cleared/rebuilt by user actions, some extra references
    // are maintained
    private UseCasePropertyPage useCasePage;
    /// <summary>
    /// Initialized at declaration so the list already exists when the constructor builds pages and
    /// when RemovePagesForCurrentUseCase iterates it.
    /// </summary>
    private List<StorageTechPropertyPage> storageTechPropertyPageList =
      new List<StorageTechPropertyPage>();
    
    private FinishPage finishPage;

    /// <summary>
    /// Required designer variable.
    /// </summary>
    private System.ComponentModel.IContainer components = null;

    /// <summary>
    /// Clean up any resources being used.
    /// </summary>
    /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    protected override void Dispose(bool disposing)
    {
      if (disposing && (components != null))
      {
        components.Dispose();
      }
      base.Dispose(disposing);
    }

    /// <summary>
    /// Required method for Designer support - do not modify
    /// the contents of this method with the code editor.
    /// </summary>
    private void InitializeComponent()
    {
      this.SuspendLayout();
      // 
      // UseCaseWizard
      // 
      this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
      this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
      this.Margin = new System.Windows.Forms.Padding(3, 5, 3, 5);
      this.Name = "UseCaseWizard";
      this.Size = new System.Drawing.Size(643, 489);
      this.Cancelled += new GaldaLor.Synergy.Wizard.WizardCancelledEventHandler(this.UseCaseWizard_Cancelled);
      this.Finished += new GaldaLor.Synergy.Wizard.WizardFinishedEventHandler(this.UseCaseWizard_Finished);
      this.ResumeLayout(false);

    }

    #endregion
    


  }
}
