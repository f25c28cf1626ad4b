/*
 * The wizard frame the use case wizard builds on: a status list of the visible pages on the left,
 * the active page on the right and Back, Next/Finish and Cancel buttons below. Next validates the
 * active page's inputs and stays on a page that refuses them; leaving a page raises its closing
 * event and showing one its show event, so a closing handler may still change the pages that
 * follow. Next on the finish page raises Finished, Cancel raises Cancelled.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace GaldaLor.Synergy.Wizard
{
    public delegate void WizardFinishedEventHandler(object sender, EventArgs e);
    public delegate void WizardCancelledEventHandler(object sender, EventArgs e);
    public delegate void PageEventHandler(object sender, PageEventArgs e);

    public class PageEventArgs : EventArgs
    {
        public PageEventArgs(WizardPage page)
        {
            Page = page;
        }

        public WizardPage Page { get; private set; }
    }

    public class Wizard : UserControl
    {
        protected WizardStatusPanel wizardStatus;
        private readonly Panel pageHost;
        private readonly Button buttonBack, buttonNext, buttonCancel;
        private readonly List<WizardPage> pages = new List<WizardPage>();

        public event WizardFinishedEventHandler Finished;
        public event WizardCancelledEventHandler Cancelled;

        public Wizard()
        {
            wizardStatus = new WizardStatusPanel(pages) { Dock = DockStyle.Left, Width = 180 };
            pageHost = new Panel { Dock = DockStyle.Fill };
            var buttons = new FlowLayoutPanel { Dock = DockStyle.Bottom, Height = 36, FlowDirection = FlowDirection.RightToLeft };
            buttonCancel = new Button { Text = "Cancel" };
            buttonNext = new Button { Text = "Next >" };
            buttonBack = new Button { Text = "< Back" };
            buttonCancel.Click += (s, e) => { if (Cancelled != null) Cancelled(this, EventArgs.Empty); };
            buttonNext.Click += (s, e) => Next();
            buttonBack.Click += (s, e) => Back();
            buttons.Controls.AddRange(new Control[] { buttonCancel, buttonNext, buttonBack });
            Controls.Add(pageHost);
            Controls.Add(wizardStatus);
            Controls.Add(buttons);
        }

        public IList<WizardPage> Pages
        {
            get { return pages; }
        }

        public WizardPage ActivePage { get; private set; }

        public void AddPage(WizardPage page)
        {
            pages.Add(page);
            page.StatusChanged += Page_StatusChanged;
            wizardStatus.Invalidate();
        }

        public void RemovePage(WizardPage page)
        {
            pages.Remove(page);
            page.StatusChanged -= Page_StatusChanged;
            pageHost.Controls.Remove(page);
            wizardStatus.Invalidate();
        }

        public void ActivatePage(WizardPage page)
        {
            if (ActivePage != null)
                ActivePage.Visible = false;
            ActivePage = page;
            if (!pageHost.Controls.Contains(page))
            {
                page.Dock = DockStyle.Fill;
                pageHost.Controls.Add(page);
            }
            page.Visible = true;
            page.BringToFront();
            wizardStatus.ActivePage = page;
            wizardStatus.Invalidate();
            buttonBack.Enabled = Neighbour(page, -1) != null;
            buttonNext.Text = page.IsFinishPage ? "Finish" : "Next >";
        }

        /// <summary>
        /// Moves to the next visible page, or finishes on the finish page; false when the active
        /// page refused its inputs.
        /// </summary>
        public bool Next()
        {
            WizardPage page = ActivePage;
            if (page == null)
                return false;
            if (!page.ValidateChildren())
            {
                page.ValidationStatus = WizardStatusPanel.PageValidationStatus.Invalid;
                return false;
            }
            page.OnClosingFromNext(new PageEventArgs(page));
            if (page.IsFinishPage)
            {
                if (Finished != null)
                    Finished(this, EventArgs.Empty);
                return true;
            }
            WizardPage next = Neighbour(page, 1);
            if (next == null)
                return false;
            ActivatePage(next);
            next.OnShowFromNext(new PageEventArgs(next));
            return true;
        }

        public bool Back()
        {
            WizardPage page = ActivePage;
            WizardPage previous = page == null ? null : Neighbour(page, -1);
            if (previous == null)
                return false;
            page.OnClosingFromBack(new PageEventArgs(page));
            ActivatePage(previous);
            previous.OnShowFromBack(new PageEventArgs(previous));
            return true;
        }

        private WizardPage Neighbour(WizardPage page, int step)
        {
            for (int i = pages.IndexOf(page) + step; i >= 0 && i < pages.Count; i += step)
                if (pages[i].VisibleInWizard)
                    return pages[i];
            return null;
        }

        private void Page_StatusChanged(object sender, EventArgs e)
        {
            wizardStatus.Invalidate();
        }
    }
}
