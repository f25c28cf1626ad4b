// Stand-in for small Syncfusion controls, each on the Windows Forms control doing the same work:
// ComboBoxAdv (ComboBox), TextBoxExt (TextBox), IntegerTextBox (a TextBox that takes a whole number
// between MinValue and MaxValue), GradientPanelExt (Panel), ContextMenuStripEx (ContextMenuStrip)
// and BorderLayout (a component that lays out no controls of its own here).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class ComboBoxAdv : ComboBox
    {
    }

    public class TextBoxExt : TextBox
    {
        public string OverflowIndicatorToolTipText { get; set; }
    }

    public class IntegerTextBox : TextBox, ISupportInitialize
    {
        private long minValue = long.MinValue;
        private long maxValue = long.MaxValue;

        public IntegerTextBox() { Text = "0"; }

        public long MinValue { get { return minValue; } set { minValue = value; } }
        public long MaxValue { get { return maxValue; } set { maxValue = value; } }
        public bool NegativeInputPendingOnSelectAll { get; set; }
        /// <summary>The text shown when the box is left empty.</summary>
        public string NullString { get; set; }
        public string OverflowIndicatorToolTipText { get; set; }
        public Color ReadOnlyBackColor { get; set; }

        /// <summary>The number in the box (the NullString or an empty box reads as 0).</summary>
        public long IntegerValue
        {
            get
            {
                long value;
                return long.TryParse(Text, NumberStyles.AllowLeadingSign, CultureInfo.CurrentCulture, out value) ? value : 0;
            }
            set { Text = value.ToString(CultureInfo.CurrentCulture); }
        }

        public void BeginInit() { }
        public void EndInit() { }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            // Only digits, one leading minus sign (when negative numbers are allowed) and control keys.
            if (!char.IsControl(e.KeyChar) && !char.IsDigit(e.KeyChar) && !(e.KeyChar == '-' && minValue < 0 && SelectionStart == 0))
                e.Handled = true;
            base.OnKeyPress(e);
        }

        protected override void OnValidating(CancelEventArgs e)
        {
            // Leaving the box puts the number back within the limits.
            if (Text.Trim().Length == 0 && NullString != null) Text = NullString;
            else IntegerValue = Math.Min(maxValue, Math.Max(minValue, IntegerValue));
            base.OnValidating(e);
        }
    }

    public class GradientPanelExt : Panel, ISupportInitialize
    {
        public Color BorderColor { get; set; }
        public int BorderGap { get; set; }
        public Point ExpandLocation { get; set; }
        public Size ExpandSize { get; set; }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class ContextMenuStripEx : ContextMenuStrip
    {
        public ContextMenuStripEx() { }
        public ContextMenuStripEx(IContainer container) : base(container) { }
    }

    public class BorderLayout : Component, ISupportInitialize
    {
        public BorderLayout() { }
        public BorderLayout(IContainer container) { if (container != null) container.Add(this); }

        public int HGap { get; set; }
        public int VGap { get; set; }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
