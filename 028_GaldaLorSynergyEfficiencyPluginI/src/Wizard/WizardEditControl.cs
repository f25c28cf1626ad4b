/*
 * A two-column list of labelled inputs for a wizard page; EndCurrentEdit writes each input's
 * bound values to their sources and CancelCurrentEdit reads them back.
 */
using System.Drawing;
using System.Windows.Forms;

namespace GaldaLor.Synergy.Wizard
{
    public class WizardEditControl : UserControl
    {
        private readonly TableLayoutPanel table;

        public WizardEditControl()
        {
            table = new TableLayoutPanel { Dock = DockStyle.Top, AutoSize = true, ColumnCount = 2 };
            table.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 60));
            table.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 40));
            AutoScroll = true;
            Controls.Add(table);
        }

        public Padding ControlMargin { get; set; }

        public void AddItem(string label, Control control)
        {
            int row = table.RowCount++;
            table.RowStyles.Add(new RowStyle(SizeType.AutoSize));
            // Labels sit on the GaldaLor blue so the control's (white) fore colour reads on them.
            table.Controls.Add(new Label { Text = label, AutoSize = true, Margin = ControlMargin, Dock = DockStyle.Fill, BackColor = Color.FromArgb(0, 103, 197), TextAlign = ContentAlignment.MiddleLeft }, 0, row);
            control.Margin = ControlMargin;
            control.Anchor = AnchorStyles.Left | AnchorStyles.Right;
            table.Controls.Add(control, 1, row);
        }

        public void EndCurrentEdit()
        {
            foreach (Control control in table.Controls)
                foreach (Binding binding in control.DataBindings)
                    binding.WriteValue();
        }

        public void CancelCurrentEdit()
        {
            foreach (Control control in table.Controls)
                foreach (Binding binding in control.DataBindings)
                    binding.ReadValue();
        }
    }
}
