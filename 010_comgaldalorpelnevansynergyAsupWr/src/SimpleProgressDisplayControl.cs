/*
 * A progress display that appends messages to a read-only multiline text box and scrolls to the
 * newest one. A progress bar in a status strip takes a minimum, value and maximum, though the
 * strip starts hidden.
 */
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    public class SimpleProgressDisplayControl : UserControl, ISimplyDisplayProgress
    {
        private IContainer components;
        private StatusStrip statusStrip;
        private ToolStripProgressBar progressBar;
        private ToolStripStatusLabel statusLabel;
        private TextBox textBox;

        public SimpleProgressDisplayControl()
        {
            InitializeComponent();
        }

        public void ClearDisplay()
        {
            textBox.Clear();
        }

        public void AddLine(string line)
        {
            // Every line, the first included, is preceded by a line break.
            textBox.Text = textBox.Text + "\r\n" + line;
            // Scrolling is posted with BeginInvoke, so it runs on the control's thread after the
            // current message is handled; this needs the control's handle to exist.
            BeginInvoke(new MethodInvoker(() =>
            {
                textBox.Select(textBox.Text.Length - 1, 0);
                textBox.ScrollToCaret();
            }));
        }

        /// <summary>
        /// Minimum and Maximum are set before Value so the new value is checked against the new
        /// range; a value outside it throws ArgumentOutOfRangeException.
        /// </summary>
        public void SetProgress(int min, int val, int max)
        {
            progressBar.Minimum = min;
            progressBar.Maximum = max;
            progressBar.Value = val;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.statusStrip = new StatusStrip();
            this.progressBar = new ToolStripProgressBar();
            this.statusLabel = new ToolStripStatusLabel();
            this.textBox = new TextBox();
            this.statusStrip.SuspendLayout();
            this.SuspendLayout();

            this.statusStrip.Items.AddRange(new ToolStripItem[] {
                this.progressBar,
                this.statusLabel});
            this.statusStrip.Location = new Point(0, 279);
            this.statusStrip.Name = "statusStrip";
            this.statusStrip.Size = new Size(347, 22);
            this.statusStrip.TabIndex = 3;
            this.statusStrip.Text = "statusStrip1";
            this.statusStrip.Visible = false;

            this.progressBar.Name = "progressBar";
            this.progressBar.Size = new Size(100, 16);

            this.statusLabel.Name = "statusLabel";
            this.statusLabel.Size = new Size(63, 17);
            this.statusLabel.Text = "StatusLabel";

            this.textBox.Dock = DockStyle.Fill;
            this.textBox.Location = new Point(0, 0);
            this.textBox.Multiline = true;
            this.textBox.Name = "textBox";
            this.textBox.ReadOnly = true;
            this.textBox.ScrollBars = ScrollBars.Both;
            this.textBox.Size = new Size(347, 279);
            this.textBox.TabIndex = 4;

            this.AutoScaleDimensions = new SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.Controls.Add(this.textBox);
            this.Controls.Add(this.statusStrip);
            this.Name = "SimpleProgressDisplayControl";
            this.Size = new Size(347, 301);
            this.statusStrip.ResumeLayout(false);
            this.statusStrip.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
