/*
 * The workbench's Use Cases tab: the engine's use cases in a list, the selected one's properties
 * and provisioning options in a UseCaseEditPanel (a UseCaseDescriptionPanel while none is
 * selected), and an Edit button (or a double click) that asks for the wizard on the selected use
 * case.
 */
using System;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public class UseCaseWorkbenchPanel : UserControl, IConsumesEfficiencyEngine
    {
        private EfficiencyEngine efficiencyEngine;
        private readonly ListBox listUseCases;
        private readonly Button buttonEdit;
        private readonly Panel detailPanel;
        /// <summary>
        /// Both detail panels are made once and only swapped in and out of detailPanel, so each
        /// keeps its state between selections.
        /// </summary>
        private readonly UseCaseEditPanel editPanel = new UseCaseEditPanel { Dock = DockStyle.Fill };
        private readonly UseCaseDescriptionPanel descriptionPanel = new UseCaseDescriptionPanel { Dock = DockStyle.Fill };

        public event StartWizardEventHandler StartWizard;

        public UseCaseWorkbenchPanel()
        {
            var split = new SplitContainer { Dock = DockStyle.Fill, SplitterDistance = 200 };
            listUseCases = new ListBox { Dock = DockStyle.Fill, IntegralHeight = false };
            buttonEdit = new Button { Text = "Edit...", Dock = DockStyle.Bottom, Enabled = false };
            detailPanel = new Panel { Dock = DockStyle.Fill };
            listUseCases.SelectedIndexChanged += (s, e) => ShowSelected();
            listUseCases.DoubleClick += (s, e) => EditSelected();
            buttonEdit.Click += (s, e) => EditSelected();
            split.Panel1.Controls.Add(listUseCases);
            split.Panel1.Controls.Add(buttonEdit);
            split.Panel2.Controls.Add(detailPanel);
            Controls.Add(split);
            // Called before any engine is set, so the panel starts on the description with Edit
            // disabled.
            ShowSelected();
        }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public EfficiencyEngine EfficiencyEngine
        {
            get { return efficiencyEngine; }
            set
            {
                // The old engine is unsubscribed first so that a replaced engine no longer
                // rebuilds this list; setting null leaves the list empty.
                if (efficiencyEngine != null)
                    efficiencyEngine.PropertyChanged -= EfficiencyEngine_PropertyChanged;
                efficiencyEngine = value;
                if (efficiencyEngine != null)
                    efficiencyEngine.PropertyChanged += EfficiencyEngine_PropertyChanged;
                RefreshUseCases();
            }
        }

        public IUseCase SelectedUseCase
        {
            get { return listUseCases.SelectedItem as IUseCase; }
            set { listUseCases.SelectedItem = value; }
        }

        private void EfficiencyEngine_PropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            // Only a change to UseCases rebuilds the list; other engine property changes leave it
            // and the selection as they are.
            if (e.PropertyName == "UseCases")
                RefreshUseCases();
        }

        private void RefreshUseCases()
        {
            // Clearing drops the selection and AddRange selects nothing, so after every refresh
            // ShowSelected shows the description panel.
            listUseCases.Items.Clear();
            if (efficiencyEngine != null)
                listUseCases.Items.AddRange(efficiencyEngine.UseCases.OrderBy(u => u.Name).Cast<object>().ToArray());
            ShowSelected();
        }

        private void ShowSelected()
        {
            IUseCase useCase = SelectedUseCase;
            buttonEdit.Enabled = useCase != null;
            detailPanel.Controls.Clear();
            if (useCase == null)
            {
                detailPanel.Controls.Add(descriptionPanel);
                return;
            }
            // Only the first workload the use case yields for year 0 is edited; a use case that
            // yields none gives the edit panel a null workload.
            editPanel.Workload = useCase.YieldAtomicWorkloadsForYear(0).FirstOrDefault();
            detailPanel.Controls.Add(editPanel);
        }

        private void EditSelected()
        {
            // Neither a double click nor the button does anything without a selection or an
            // attached handler.
            if (SelectedUseCase != null && StartWizard != null)
                StartWizard(this, new StartWizardEventArgs(SelectedUseCase));
        }
    }
}
