/*
 * Hosts the storage efficiency user interface as one form that swaps a single docked panel between
 * a welcome screen, a use case wizard and a results workbench, driven by events from those panels.
 * Both constructors build one engine, and the EfficiencyEngine setter wires its calculation events
 * to a timer that shows a progress dialog with a wait cursor and closes it shortly after results
 * finish. The wizard edits a use case by taking it out of the engine and putting either the
 * finished or the original one back. Save and export events from the workbench read the same
 * engine to fill a portfolio node or to write Word, PowerPoint or PDF files.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using System.IO;
using System.Drawing;
using com.galdalor.pelnevan.synergy.pluginAPI;
using ChartDataTableHelper = Dundas.Charting.Utilities.ChartDataTableHelper;
using Dundas.Charting.WinControl;
using GaldaLor.Synergy.Wizard;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;
using System.ComponentModel;


namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public class EfficiencyMainForm : SynergyForm
    {
        /// <summary>
        /// Always the panel docked in the form, or null only while panels are being swapped; the
        /// Show methods check its type to decide whether to hide it or dispose it.
        /// </summary>
        private UserControl currentPanel;
        /// <summary>
        /// Once created, kept for the life of the form, so the workbench is hidden rather than
        /// disposed when another panel shows and its state survives the switch.
        /// </summary>
        private WorkbenchControl workbench;
        /// <summary>
        /// Non-null only while the progress dialog is open, so ShowRecalcDialog never opens a
        /// second dialog and CloseRecalcDialog can safely run more than once.
        /// </summary>
        private RecalcDialog recalcDialog;
        private EfficiencyEngine engine;
        private IContainer components;
        private Timer timer1;

        /// <summary>
        /// Goes through the property setter so the engine's events are hooked on this path too.
        /// </summary>
        public EfficiencyMainForm()
            : base()
        {
            this.EfficiencyEngine = EfficiencyEngineFactory.BuildEngine();
        }

        // overridden constructor since this is what will actually get called by Synergy logic
        public EfficiencyMainForm(SynergyPlugin plugin, MyPortfolioDataRootNode cloneFrom)
            : base(plugin, cloneFrom)
        {
            // cloneFromData has already built the engine when the form opens a saved result.
            this.EfficiencyEngine = this.EfficiencyEngine ?? EfficiencyEngineFactory.BuildEngine();
        }

        /// <summary>
        /// Hide this property in the designer; also prevents serialization into the designer
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public EfficiencyEngine EfficiencyEngine
        {
            get
            {
                return engine;
            }
            // Unhooks the handlers from any old engine before hooking the new one, so a swap never
            // leaves the form receiving events twice or from a stale engine.
            private set
            {
                // fix up the prior engine if any
                if (engine != null)
                {
                    engine.CalculateResultsStarting -= new CalculateResultsHandler(Engine_CalculateResultsStarting);
                    engine.CalculateResultsFinished -= new CalculateResultsHandler(Engine_CalculateResultsFinished);
                    engine.SiteHardwareDeterminationFailed -= new SiteHardwareDeterminationFailedHandler(Engine_SiteHardwareDeterminationFailed);
                }

                // set the new engine
                this.engine = value;

                if (engine != null)
                {
                    engine.CalculateResultsStarting += new CalculateResultsHandler(Engine_CalculateResultsStarting);
                    engine.CalculateResultsFinished += new CalculateResultsHandler(Engine_CalculateResultsFinished);
                    engine.SiteHardwareDeterminationFailed += new SiteHardwareDeterminationFailedHandler(Engine_SiteHardwareDeterminationFailed);
                }
            }
        }

        /// <summary>
        /// Only tells the user; it changes neither the current panel nor the engine.
        /// </summary>
        public void Engine_SiteHardwareDeterminationFailed(object sender, SiteHardwareDeterminationFailedEventArgs args)
        {
            MessageBox.Show("Site hardware determination failed. Sorry.");
        }

        /// <summary>
        /// Builds an empty portfolio root for this plugin with an empty DataSource specification
        /// and the same graph image for the normal and selected states; SaveToMyPortfolio fills it
        /// before handing it back to the plugin.
        /// </summary>
        public MyPortfolioDataRootNode MakeBlankMyPortfolioDataRootNode()
        {
            MyPortfolioDataRootNode portfolioRoot = MyPortfolioNodeFactory.Instance.createDataRootNode(myPlugin);
            portfolioRoot.Specifications.updateSpecs(myPlugin, "DataSource", string.Empty);
            portfolioRoot.ImageIndex = Convert.ToInt32(SynergyImages.MyPortfolioImage.SteradianGraph);
            portfolioRoot.SelectedImageIndex = portfolioRoot.ImageIndex;
            return portfolioRoot;
        }

        #region Initialization Override

        /// <summary>
        /// InitializeComponent creates timer1, which the engine's calculation handlers dereference,
        /// so it has to run before any panel can start a calculation.
        /// </summary>
        protected override void initializeForm()
        {
            this.InitializeComponent(); // need to do this since deserialization doesn't do it automatically

            // currentPanel is still null here, so nothing is hidden or removed during the first
            // swap.
            ShowWelcomePanel();
        }

        /// <summary>
        /// Opening a saved result from My Portfolio: rebuilds each use case MyPortfolioExporter
        /// saved, of its saved type and with its saved inputs, and shows them in the workbench.
        /// The base constructor calls this before this class's constructor body runs.
        /// </summary>
        protected override void cloneFromData(MyPortfolioDataRootNode data)
        {
            if (data == null || data.NodeType != myPlugin.getPluginId()) return;
            EfficiencyEngine = EfficiencyEngineFactory.BuildEngine();
            foreach (MyPortfolioNode node in data.UserSelections.Children.SelectMany(n => n.Children).Where(n => n.NodeType == "useCase"))
            {
                IUseCase useCase = EfficiencyEngine.UseCaseFactories.Select(f => f.MakeUseCase(null)).First(u => u.GetType().Name == node.TextData);
                foreach (var input in PropertyMap.GetProperties(useCase, true).Zip(node.Children, (p, n) => new { p, n }).Where(i => i.p.Property.CanWrite))
                    input.p.Property.SetValue(input.p.Object, Convert.ChangeType(input.n.TextData, input.p.Property.PropertyType, CultureInfo.InvariantCulture), null);
                EfficiencyEngine.AddUseCase(useCase);
            }
            ShowWorkbenchPanel();
        }

        #endregion

        #region Welcome Panel

        /// <summary>
        /// Ignores the event data and passes null, so the wizard starts a new use case and a cancel
        /// has nothing to restore.
        /// </summary>
        private void WelcomePanel_StartWizard(object sender, StartWizardEventArgs e)
        {
            ShowWizardPanel(null);
        }

        private void WelcomePanel_StartWorkbench(object sender, EventArgs e)
        {
            ShowWorkbenchPanel();
        }

        #endregion

        #region Wizard Panel

        /// <summary>
        /// Only a non-null CurrentUseCase is added to the engine; in either case the workbench is
        /// shown afterwards.
        /// </summary>
        private void WizardPanel_Finished(object sender, EventArgs e)
        {
            UseCaseWizard wizard = currentPanel as UseCaseWizard;

            // update the global configuration
            if (wizard.CurrentUseCase != null)
            {
                // add the fully configured use case to the engine
                // (the engine will create a zone redundancy set for the use case during AddUseCase)
                EfficiencyEngine.AddUseCase(wizard.CurrentUseCase);
            }

            // show results
            ShowWorkbenchPanel();
        }

        /// <summary>
        /// Starts a long countdown as a fallback: if the finished event never arrives, Timer1_Tick
        /// still closes the dialog and restores the cursor after five seconds.
        /// </summary>
        private void Engine_CalculateResultsStarting(object sender, EventArgs e)
        {
            timer1.Interval = 5000;     // this will be enough time to pop the eye icon up if for some reason the message is blocked
            timer1.Start();
            this.Cursor = Cursors.WaitCursor;
            ShowRecalcDialog();
            // Pumps pending messages so the wait cursor and the dialog are painted now instead of
            // after this handler returns.
            Application.DoEvents();
        }

        /// <summary>
        /// Replaces the long countdown with a short one, so Timer1_Tick closes the dialog about 200
        /// ms after the results finish and a very fast calculation still shows the dialog briefly.
        /// </summary>
        private void Engine_CalculateResultsFinished(object sender, EventArgs e)
        {
            timer1.Interval = 200;      // once we know results are done; start the countdown but don't turn off the timer yet
            timer1.Start();
        }

        /// <summary>
        /// Opens the dialog modeless and owned by the current panel, and only when none is open, so
        /// repeated start events share one dialog.
        /// </summary>
        private void ShowRecalcDialog()
        {
            if (recalcDialog == null)
            {
                recalcDialog = new RecalcDialog();
                recalcDialog.StartPosition = FormStartPosition.CenterScreen;
                recalcDialog.Show(this.currentPanel);
            }
        }

        /// <summary>
        /// The field is cleared after closing so the next calculation opens a fresh dialog.
        /// </summary>
        private void CloseRecalcDialog()
        {
            if (recalcDialog != null)
            {
                recalcDialog.Close();
                recalcDialog = null;
            }
        }

        /// <summary>
        /// Tag holds the use case that ShowWizardPanel took out of the engine, so adding it back
        /// leaves the engine as it was before the edit; for a new use case Tag is null and nothing
        /// is added.
        /// </summary>
        private void WizardPanel_Cancelled(object sender, EventArgs e)
        {
            // if we are cancelling a use case that was there before; put it back
            IUseCase originalUseCase = (this.currentPanel as Control).Tag as IUseCase;
            if (originalUseCase != null)
            {
                EfficiencyEngine.AddUseCase(originalUseCase);
            }

            ShowWorkbenchPanel();
        }

        #endregion

        #region Workbench Panel

        /// <summary>
        /// Passes the use case chosen in the workbench, so the wizard edits that use case instead
        /// of starting a new one.
        /// </summary>
        private void WorkbenchPanel_StartWizard(object sender, StartWizardEventArgs e)
        {
            ShowWizardPanel(e.UseCase);
        }

        void WorkbenchPanel_ExportToFile(object sender, EventArgs e)
        {
            ExportToFile();
        }

        private void Workbench_SaveToMyPortfolio(object sender, EventArgs e)
        {
            this.SaveToMyPortfolio();
        }

        #endregion

        #region Show/Hide Controls

        /// <summary>
        /// Detaches the control before disposing it, then moves focus to the form so focus does not
        /// stay on a disposed control; null is ignored.
        /// </summary>
        private void RemoveControl(Control control)
        {
            if (control != null)
            {
                this.Controls.Remove(control);

                control.Dispose();

                this.Focus();
            }
        }

        /// <summary>
        /// Unlike RemoveControl, this keeps the control alive and in the form, only hidden.
        /// </summary>
        private void HideControl(Control control)
        {
            if (control != null)
            {
                control.Hide();

                this.Focus();
            }
        }

        /// <summary>
        /// All three Show methods follow the same swap inside one suspended layout pass: hide the
        /// workbench or dispose any other panel, create and dock the next panel, hook its events,
        /// then focus it.
        /// </summary>
        private void ShowWelcomePanel()
        {
            this.SuspendLayout();

            // remove the current panel from the form before adding a new one
            if (currentPanel != null && currentPanel is WorkbenchControl)
            {
                // if workbench panel we want to keep it alive for faster switching in the future ...
                HideControl(currentPanel);
            }
            else
            {
                RemoveControl(currentPanel);
            }

            // clear out the current panel
            currentPanel = null;

            // create a new panel
            WelcomePanel newPanel = new WelcomePanel();
            newPanel.BackColor = Color.FromArgb(0, 103, 197);
            newPanel.Dock = DockStyle.Fill;

            newPanel.StartWizard += new StartWizardEventHandler(WelcomePanel_StartWizard);
            newPanel.StartWorkbench += new StartWorkbenchEventHandler(WelcomePanel_StartWorkbench);

            this.Controls.Add(newPanel);

            // remember the new panel
            currentPanel = newPanel;

            // set focus to the new panel
            currentPanel.Focus();

            this.ResumeLayout();

            this.Invalidate();
        }

        /// <summary>
        /// Example: editing use case U removes U from the engine and stores it in the wizard's Tag;
        /// Cancel adds U back, while Finish adds the wizard's CurrentUseCase instead.
        /// </summary>
        private void ShowWizardPanel(IUseCase useCase)
        {
            this.SuspendLayout();

            // remove the current panel from the form before adding a new one
            if (currentPanel != null && currentPanel is WorkbenchControl)
            {
                // if workbench panel we want to keep it alive for faster switching in the future ...
                HideControl(currentPanel);
            }
            else
            {
                RemoveControl(currentPanel);
            }

            // clear out the current panel
            currentPanel = null;

            // remove the use case we are about to edit from the engine
            if (useCase != null)
            {
                EfficiencyEngine.RemoveUseCase(useCase, false);
            }

            // create a new panel
            UseCaseWizard newPanel = new UseCaseWizard(EfficiencyEngine, useCase);
            newPanel.Tag = useCase;
            newPanel.BackColor = Color.FromArgb(0, 103, 197);
            newPanel.ForeColor = Color.White;
            newPanel.Dock = DockStyle.Fill;

            newPanel.Finished += new WizardFinishedEventHandler(WizardPanel_Finished);
            newPanel.Cancelled += new WizardCancelledEventHandler(WizardPanel_Cancelled);

            this.Controls.Add(newPanel);

            // remember the new panel
            currentPanel = newPanel;

            // set focus to the new panel
            currentPanel.Focus();

            this.ResumeLayout();
        }

        /// <summary>
        /// Creates the workbench only on first use and reuses it afterwards; if the workbench is
        /// already current, it is hidden and then shown again.
        /// </summary>
        private void ShowWorkbenchPanel()
        {
            this.SuspendLayout();

            // remove the current panel from the form before adding a new one
            if (currentPanel != null && currentPanel is WorkbenchControl)
            {
                // if workbench panel we want to keep it alive for faster switching in the future ...
                HideControl(currentPanel);
            }
            else
            {
                RemoveControl(currentPanel);
            }

            // clear out the current panel
            currentPanel = null;

            // create a new panel
            if (this.workbench == null)
            {
                WorkbenchControl newPanel = new WorkbenchControl();
                // Shares the form's engine, so the workbench shows results for the use cases the
                // wizard added.
                newPanel.EfficiencyEngine = EfficiencyEngine;
                newPanel.Dock = DockStyle.Fill;
                newPanel.StartWizard += new StartWizardEventHandler(WorkbenchPanel_StartWizard);
                newPanel.ExportToFile += new ExportToFileEventHandler(WorkbenchPanel_ExportToFile);
                newPanel.SaveToMyPortfolio += Workbench_SaveToMyPortfolio;
                this.Controls.Add(newPanel);

                this.workbench = newPanel;
            }

            // remember the panel
            currentPanel = workbench;

            // show it
            workbench.Show();

            // set focus to the new panel
            currentPanel.Focus();

            this.ResumeLayout();
        }

        #endregion

        #region SaveToMyPortfolio

        /// <summary>
        /// Takes a blank root, lets the exporter fill it from the engine, then hands it to the
        /// plugin to copy into the portfolio.
        /// </summary>
        private void SaveToMyPortfolio()
        {
            MyPortfolioDataRootNode portfolioRoot = MakeBlankMyPortfolioDataRootNode();
            MyPortfolioExporter exporter = new MyPortfolioExporter(this.EfficiencyEngine);
            exporter.PopulateRootNode(portfolioRoot);
            myPlugin.copyDataToMyPortfolio(portfolioRoot);
        }

        #endregion

        #region Export

        /// <summary>
        /// FilterIndex is one-based and follows the order of the filter pairs, so the two entries
        /// with the same *.pdf pattern still go different ways: 2 renders from the Word template
        /// and 4 from the slide template.
        /// </summary>
        private void ExportToFile()
        {
            SaveFileDialog dlg = new SaveFileDialog();
            dlg.Title = "Export to File...";
            dlg.Filter = "Word document (*.doc)|*.doc|Word PDF (*.pdf)|*.pdf|Powerpoint presentation (*.ppt)|*.ppt|Powerpoint PDF (*.pdf)|*.pdf|XML document (*.xml)|*.xml";

            DialogResult result = dlg.ShowDialog(this);

            if (result == DialogResult.OK)
            {
                // this delegate makes the PowerPoint and PDF export code cleaner
                Func<SlideExporter> exporter = () => new EngineSlideExporter(
                    EfficiencyEngine,
                    "StorEffTemplate.ppt",
                    DefineSubstitutionsForExport());

                // The lambda builds a new slide exporter, with substitutions taken at that moment,
                // only when case 3 or 4 runs.
                switch (dlg.FilterIndex)
                {
                    case 1:
                        EngineWordExporter wordExporter = new EngineWordExporter(this.EfficiencyEngine, "StorEffTemplate.doc");
                        wordExporter.ExportToWord(dlg.FileName);
                        break;
                    case 2:
                        EngineWordExporter wordExporter2 = new EngineWordExporter(this.EfficiencyEngine, "StorEffTemplate.doc");
                        wordExporter2.ExportToPDF(dlg.FileName);
                        break;
                    case 3:
                        exporter().ExportToPowerPoint(dlg.FileName);
                        break;
                    case 4:
                        exporter().ExportToPDF(dlg.FileName);
                        break;
                    case 5:
                        FileStream fs = new FileStream(dlg.FileName, FileMode.Create, FileAccess.Write, FileShare.None);

                        StreamWriter sw = new StreamWriter(fs);
                        string x = String.Empty;

                        sw.Write("<?xml version=\"1.0\" encoding=\"utf-8\"?>\r\n");
                        sw.WriteLine(x);
                        sw.Close();
                        break;
                    default:
                        break;
                }
            }
        }

        /// <summary>
        /// Maps placeholder tokens in the slide template to values computed at export time, such as
        /// the current year and today's date in the long format of the current culture.
        /// </summary>
        private SlideSubstitutions DefineSubstitutionsForExport()
        {
            SlideSubstitutions tokens = new SlideSubstitutions();

            tokens.Add("<_CopyrightYear>", DateTime.Now.Year.ToString());
            tokens.Add("<_PluginName>", myPlugin.getPluginName());
            tokens.Add("<_PluginVersion>", myPlugin.getPluginVersion().ToString());
            tokens.Add("<_DateGenerated>", DateTime.Now.ToLongDateString());

            return tokens;
        }

        #endregion

        #region RecalcDialog Timer

        /// <summary>
        /// Runs once per countdown: it stops the timer so it does not repeat, closes any open
        /// dialog and restores the default cursor.
        /// </summary>
        void Timer1_Tick(object sender, EventArgs e)
        {
            timer1.Stop();

            CloseRecalcDialog();

            this.Cursor = Cursors.Default;
        }

        #endregion

        #region Component Designer generated code

        /// <summary>
        /// Disposing components also disposes timer1, which was created inside that container.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Creates timer1 in the components container and hooks its Tick handler; the timer is not
        /// started here, and each calculation event replaces the 500 ms interval before starting
        /// it.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new Container();
            this.timer1 = new Timer(this.components);
            this.SuspendLayout();
            // 
            // timer1
            // 
            this.timer1.Interval = 500;
            this.timer1.Tick += new EventHandler(this.Timer1_Tick);
            // 
            // EfficiencyMainForm
            // 
            this.AutoScaleDimensions = new SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.ClientSize = new Size(292, 266);
            this.DoubleBuffered = true;
            this.Name = "EfficiencyMainForm";
            this.TabText = "MainForm";
            this.Text = "MainForm";
            this.ResumeLayout(false);
        }

        #endregion
    }
}
