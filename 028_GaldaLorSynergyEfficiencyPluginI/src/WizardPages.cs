/*
 * The use case wizard's fixed pages: the start page, the finish page, the use case type selection
 * (one button per use case factory, each type's use case made once so that choosing it again
 * keeps the pages already filled in) and the storage technology selection, whose check boxes
 * switch each technology's options and page on or off; at least one must stay selected.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using GaldaLor.Synergy.Wizard;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public class StartPage : WizardPage
    {
        public StartPage()
        {
            Controls.Add(new Label { Text = Resources.StartPage_Tooltip, Dock = DockStyle.Fill, Padding = new Padding(12) });
        }
    }

    public class FinishPage : WizardPage
    {
        public FinishPage()
        {
            Controls.Add(new Label { Text = Resources.FinishPage_StatusText, Dock = DockStyle.Fill, Padding = new Padding(12) });
        }
    }

    public class UseCaseTypeSelectionEventArgs : EventArgs
    {
        public UseCaseTypeSelectionEventArgs(IUseCase useCase)
        {
            UseCase = useCase;
        }

        public IUseCase UseCase { get; private set; }
    }

    public class UseCaseTypeSelectionPage : WizardPage
    {
        /// <summary>
        /// Keyed by factory, so each factory's MakeUseCase runs at most once per page, and choosing
        /// a type again gives back the same object with the values already entered.
        /// </summary>
        private readonly Dictionary<IUseCaseFactory, IUseCase> madeUseCases = new Dictionary<IUseCaseFactory, IUseCase>();

        public event UseCaseTypeSelectionEventHandler UseCaseTypeSelected;

        public UseCaseTypeSelectionPage(IEnumerable<IUseCaseFactory> factories)
        {
            var buttons = new FlowLayoutPanel { Dock = DockStyle.Fill, FlowDirection = FlowDirection.TopDown, Padding = new Padding(12) };
            foreach (IUseCaseFactory factory in factories)
            {
                var button = new Button { Text = factory.Name, Tag = factory, Size = new Size(220, 30) };
                // The factory is read from the clicked button's Tag rather than captured from the
                // loop.
                button.Click += (s, e) => Select((IUseCaseFactory)((Button)s).Tag);
                buttons.Controls.Add(button);
            }
            Controls.Add(buttons);
        }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public IUseCase SelectedUseCase { get; private set; }

        public void Select(IUseCaseFactory factory)
        {
            if (!madeUseCases.ContainsKey(factory))
                madeUseCases[factory] = factory.MakeUseCase();
            SelectedUseCase = madeUseCases[factory];
            // Raised on every click, including a repeat click on the type already chosen.
            if (UseCaseTypeSelected != null)
                UseCaseTypeSelected(this, new UseCaseTypeSelectionEventArgs(SelectedUseCase));
        }
    }

    public class StorageTechSelectionPage : UseCaseWizardPage
    {
        private readonly List<CheckBox> checkBoxes = new List<CheckBox>();

        public StorageTechSelectionPage(List<StorageTechPropertyPage> pages)
        {
            var list = new FlowLayoutPanel { Dock = DockStyle.Fill, FlowDirection = FlowDirection.TopDown, Padding = new Padding(12) };
            foreach (StorageTechPropertyPage page in pages)
            {
                // The box starts from the page's OptionsEnabled; CheckedChanged fires only on
                // later changes, so VisibleInWizard is not set from it here.
                var checkBox = new CheckBox { Text = page.Title, Checked = page.OptionsEnabled, Tag = page, AutoSize = true };
                checkBox.CheckedChanged += CheckBox_CheckedChanged;
                checkBox.Validating += CheckBox_Validating;
                checkBoxes.Add(checkBox);
                list.Controls.Add(checkBox);
            }
            Controls.Add(list);
        }

        private void CheckBox_CheckedChanged(object sender, EventArgs e)
        {
            var checkBox = (CheckBox)sender;
            var page = (StorageTechPropertyPage)checkBox.Tag;
            // Unchecking turns the technology's options off and hides its page, so the wizard's
            // Next and Back skip the page and the status list leaves it out.
            page.OptionsEnabled = checkBox.Checked;
            page.VisibleInWizard = checkBox.Checked;
        }

        private void CheckBox_Validating(object sender, CancelEventArgs e)
        {
            // Each box runs the same check, so leaving any of them with every box cleared is
            // refused. The error always sits on the first box, whichever box is validating, and is
            // cleared as soon as any box is checked.
            e.Cancel = !checkBoxes.Exists(c => c.Checked);
            errorProvider1.SetError(checkBoxes[0], e.Cancel ? Resources.TechSelection_SelectAtLeastOne : null);
        }
    }
}
