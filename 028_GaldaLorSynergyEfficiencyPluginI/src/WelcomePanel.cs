/*
 * The first panel of the plug-in: starts the use case wizard or goes straight to the workbench.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public class WelcomePanel : UserControl
    {
        public event StartWizardEventHandler StartWizard;
        public event StartWorkbenchEventHandler StartWorkbench;

        public WelcomePanel()
        {
            var intro = new Label { Text = Resources.StartPage_Tooltip, Dock = DockStyle.Top, Height = 90, Padding = new Padding(12) };
            var buttons = new FlowLayoutPanel { Dock = DockStyle.Fill, Padding = new Padding(12) };
            var wizard = new Button { Text = "Start the Use Case Wizard", Image = Resources.wizard_32, TextImageRelation = TextImageRelation.ImageBeforeText, Size = new Size(260, 48) };
            var workbench = new Button { Text = "Go to the Workbench", Image = Resources.column_chart_32, TextImageRelation = TextImageRelation.ImageBeforeText, Size = new Size(260, 48) };
            // The wizard is asked for with no use case, unlike the workbench's Edit, which passes
            // the selected one.
            wizard.Click += (s, e) => { if (StartWizard != null) StartWizard(this, new StartWizardEventArgs()); };
            workbench.Click += (s, e) => { if (StartWorkbench != null) StartWorkbench(this, EventArgs.Empty); };
            buttons.Controls.AddRange(new Control[] { wizard, workbench });
            // The Fill panel is added before the Top label because the last-added control docks
            // first, which keeps the intro above the buttons.
            Controls.Add(buttons);
            Controls.Add(intro);
        }
    }
}
