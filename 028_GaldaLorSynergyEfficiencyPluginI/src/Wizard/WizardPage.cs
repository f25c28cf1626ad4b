/*
 * One page of a Wizard: the status text and validation state the wizard's status list shows,
 * whether the page takes part in the wizard at all, and the events raised as the wizard leaves or
 * shows it in either direction.
 */
using System;
using System.ComponentModel;
using System.Text;
using System.Windows.Forms;

namespace GaldaLor.Synergy.Wizard
{
    public class WizardPage : UserControl
    {
        private string statusText;
        private bool visibleInWizard = true;
        private WizardStatusPanel.PageValidationStatus validationStatus = WizardStatusPanel.PageValidationStatus.Empty;

        public event PageEventHandler ClosingFromBack;
        public event PageEventHandler ClosingFromNext;
        public event PageEventHandler ShowFromBack;
        public event PageEventHandler ShowFromNext;
        internal event EventHandler StatusChanged;

        [Browsable(false)]
        public bool IsFinishPage { get; set; }

        public string StatusText
        {
            get { return statusText; }
            set { statusText = value; OnStatusChanged(); }
        }

        [Browsable(false)]
        public WizardStatusPanel.PageValidationStatus ValidationStatus
        {
            get { return validationStatus; }
            set { validationStatus = value; OnStatusChanged(); }
        }

        public bool VisibleInWizard
        {
            get { return visibleInWizard; }
            set { visibleInWizard = value; OnStatusChanged(); }
        }

        /// <summary>
        /// Breaks a long tool tip into lines of at most about sixty characters at word boundaries.
        /// </summary>
        protected string SplitToolTipText(string text)
        {
            if (string.IsNullOrEmpty(text))
                return text;
            var result = new StringBuilder();
            int lineLength = 0;
            foreach (string word in text.Split(' '))
            {
                if (lineLength > 0 && lineLength + word.Length > 60)
                {
                    result.AppendLine();
                    lineLength = 0;
                }
                else if (lineLength > 0)
                {
                    result.Append(' ');
                    lineLength++;
                }
                result.Append(word);
                lineLength += word.Length;
            }
            return result.ToString();
        }

        internal void OnClosingFromBack(PageEventArgs e) { if (ClosingFromBack != null) ClosingFromBack(this, e); }
        internal void OnClosingFromNext(PageEventArgs e) { if (ClosingFromNext != null) ClosingFromNext(this, e); }
        internal void OnShowFromBack(PageEventArgs e) { if (ShowFromBack != null) ShowFromBack(this, e); }
        internal void OnShowFromNext(PageEventArgs e) { if (ShowFromNext != null) ShowFromNext(this, e); }

        private void OnStatusChanged()
        {
            if (StatusChanged != null)
                StatusChanged(this, EventArgs.Empty);
        }
    }
}
